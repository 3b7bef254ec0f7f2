' Orders and reports parts of the XML response documents held by this form.
' SetProcessResponseOrder swaps the first two Response elements of a raw document in place when
' the second should come first. It decides this from issue dates in those responses and from a
' pending date that GetPendingDate pulls from SubE records carrying condition codes 50 to 54.
' ProcessSubJ reads SubJ records from the shared TowAdminGlobal.DLXMLDoc and asks GetLatestSubJ
' for the index of the one with the latest ReportedDateOfSale. It adds that record's buyer to the
' DETlvwIP list and writes labelled lines to a caller's StringBuilder and to DETtxtSubReports.
' Errors are passed to AppendSB followed by LogGSB rather than rethrown, except in GetLatestSubJ,
' which has no handler.
Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    '^^^ Used to Sort the Data Elements in a specific order. ^^^
    Private Sub SetProcessResponseOrder(ByRef MyRawDLXMLDoc As System.Xml.XmlDocument)
        ' Works on copies: each of the first two Response elements is re-parsed into its own
        ' document under a bare <Response> wrapper, so the date lookups below search inside one
        ' response only. The raw document must hold at least two Response elements; with fewer,
        ' Item(1) is Nothing, the exception is logged by the Catch below and no swap happens.
        Dim MyResp1XMLDoc As New Xml.XmlDocument
        Dim MyResp2XMLDoc As New Xml.XmlDocument
        Dim MyResponseOrder As Boolean
        Dim MyTimeCounter As Integer = 0
        Dim MyRecordCondCodeCount As Integer = 0
        Dim MyPendingDate As String


        Try
            MyTimeCounter = 0
            MyRecordCondCodeCount = 0
            MyRecordCondCodeCount = MyRawDLXMLDoc.GetElementsByTagName("RecordCondCode").Count

            ' Get Pending AP Date.
            MyPendingDate = GetPendingDate(MyRawDLXMLDoc)

            '^^^ Check the Registration Issue Date. ^^^
            MyResp1XMLDoc.LoadXml("<Response>" & MyRawDLXMLDoc.GetElementsByTagName("Response").Item(0).InnerXml & "</Response>")
            ' GetPendingDate returns an empty string when SubE records exist but none carries a
            ' code 50 to 54 followed by a date, and the fixed text 01-JAN-1901 when there are no
            ' SubE records at all.
            MyResp2XMLDoc.LoadXml("<Response>" & MyRawDLXMLDoc.GetElementsByTagName("Response").Item(1).InnerXml & "</Response>")

            ' MyResponseOrder ends True, meaning swap, when both responses have RegIssueDate and
            ' the first is not later, unless the pending date equals the second's date. It also
            ' ends True when only the second has RegIssueDate. In the remaining cases the
            ' LastOwnershipIssueDate fallback decides. Example: a first date a year earlier than
            ' the second compares below zero, so with no pending date the responses are swapped
            ' and the later issue date comes first.
            If MyResp1XMLDoc.GetElementsByTagName("RegIssueDate").Count > 0 Then
                If MyResp2XMLDoc.GetElementsByTagName("RegIssueDate").Count > 0 Then
                    ' Compare the Registration Issue Date of both Responses.
                    If Date.Compare(MyResp1XMLDoc.GetElementsByTagName("RegIssueDate").Item(0).InnerText.ToString.Trim, MyResp2XMLDoc.GetElementsByTagName("RegIssueDate").Item(0).InnerText.ToString.Trim) > 0 Then
                        MyResponseOrder = False
                    Else
                        ' AndAlso keeps an empty pending date away from Date.Compare, where
                        ' converting it would throw. A match means the second response's issue
                        ' date is the pending date, and the current order is kept.
                        If MyPendingDate <> "" AndAlso Date.Compare(MyPendingDate, MyResp2XMLDoc.GetElementsByTagName("RegIssueDate").Item(0).InnerText.ToString.Trim) = 0 Then
                            MyResponseOrder = False
                        Else
                            MyResponseOrder = True
                        End If
                    End If
                Else ' No RegIssueDate in Second Response.
                    ' Reached when only the first response has RegIssueDate; the decision then
                    ' rests on LastOwnershipIssueDate alone, by the same rule as the branch
                    ' further down: swap when the first is not later or when only the second has
                    ' the date, and keep the order otherwise.
                    If MyResp1XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Count > 0 Then
                        If MyResp2XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Count > 0 Then
                            If Date.Compare(MyResp1XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Item(0).InnerText.ToString.Trim, MyResp2XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Item(0).InnerText.ToString.Trim) > 0 Then
                                MyResponseOrder = False
                            Else
                                MyResponseOrder = True
                            End If
                        Else
                            MyResponseOrder = False
                        End If
                    Else
                        If MyResp2XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Count > 0 Then
                            MyResponseOrder = True
                        Else
                            MyResponseOrder = False
                        End If
                    End If
                End If
            Else ' No RegIssueDate in First Response.
                ' A RegIssueDate in the second response alone is enough to move it to the front.
                If MyResp2XMLDoc.GetElementsByTagName("RegIssueDate").Count > 0 Then
                    MyResponseOrder = True
                Else

                    If MyResp1XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Count > 0 Then
                        If MyResp2XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Count > 0 Then
                            If Date.Compare(MyResp1XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Item(0).InnerText.ToString.Trim, MyResp2XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Item(0).InnerText.ToString.Trim) > 0 Then
                                MyResponseOrder = False
                            Else
                                MyResponseOrder = True
                            End If
                        Else
                            MyResponseOrder = False
                        End If
                    Else
                        If MyResp2XMLDoc.GetElementsByTagName("LastOwnershipIssueDate").Count > 0 Then
                            MyResponseOrder = True
                        Else
                            MyResponseOrder = False
                        End If
                    End If
                End If
            End If

            '^^^ If MyResponseOrder is True, it means that we need to re-order them. ^^^
            If MyResponseOrder = True Then
                ' These are the root <Response> elements of the two copies, so each holds the
                ' original children but none of the attributes the original Response tags may have
                ' carried.
                Dim MyResp1Elmt As System.Xml.XmlElement = CType(MyResp1XMLDoc.GetElementsByTagName("Response").Item(0), System.Xml.XmlElement)
                ' Both replacements go through one fixed path, the third child of the document's
                ' first child and then two FirstChild steps, which must be the parent of both
                ' Response elements or ReplaceChild throws. ImportNode with a deep copy is needed
                ' because the elements belong to the other documents. The tag lookup is repeated
                ' for each replacement and positions do not change, so Item(0) is still the
                ' original first response when it is overwritten.
                Dim MyResp2Elmt As System.Xml.XmlElement = CType(MyResp2XMLDoc.GetElementsByTagName("Response").Item(0), System.Xml.XmlElement)

                ' First, replace the 2nd Response Node with the 1st response.
                MyRawDLXMLDoc.FirstChild.ChildNodes(2).FirstChild.FirstChild.ReplaceChild(MyRawDLXMLDoc.ImportNode(MyResp1Elmt, True), MyRawDLXMLDoc.GetElementsByTagName("Response").Item(1))

                ' Second, replace the 1st Response Node with the 2nd response.
                MyRawDLXMLDoc.FirstChild.ChildNodes(2).FirstChild.FirstChild.ReplaceChild(MyRawDLXMLDoc.ImportNode(MyResp2Elmt, True), MyRawDLXMLDoc.GetElementsByTagName("Response").Item(0))
            End If

        Catch ex As Exception
            ' Failures from any step above, including date conversions and the fixed parent path,
            ' are logged here and not rethrown, so the caller is not told that the reordering did
            ' not happen.
            AppendSB(Me.Name.ToString & ": SetProcessResponseOrder")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        Finally
            MyResponseOrder = False
        End Try

    End Sub

    '^^^ Only to be used for OK code 50 ^^^
    Private Function GetPendingDate(ByVal parRawDLXMLDoc As Xml.XmlDocument) As String
        ' Walks every SubE element in document order; after a RecordCondCode or CondCode of 50
        ' through 54, the next RecordCondDate or CondDate supplies the result. A later matching
        ' pair in any SubE overwrites an earlier one, so the last pair found wins. The found flag
        ' is not reset between SubE records, so a code at the end of one record pairs with a date
        ' in the next. With SubE records present but no such pair, the empty initial value is
        ' returned.
        Dim MyOK50Date As String = ""
        Dim MyVehicleCounter As Integer
        Dim MyVehicleCount As Integer
        Dim MyRecordsXMLDoc As Xml.XmlDocument
        Dim MyRecordCount1 As Integer
        Dim MyRecordCount2 As Integer
        Dim MyCounter1 As Integer
        Dim MyCounter2 As Integer
        Dim MyOK50Found As Boolean = False

        MyVehicleCounter = 0
        ' GetElementsByTagName searches the whole document, so SubE elements at any depth are
        ' counted.
        MyVehicleCount = parRawDLXMLDoc.GetElementsByTagName("SubE").Count
        If MyVehicleCount > 0 Then
            Do While MyVehicleCounter < MyVehicleCount
                Try
                    MyRecordsXMLDoc = New Xml.XmlDocument
                    ' Wrapping the InnerXml gives a document whose single child is the
                    ' VehicleRecords root, which is why the field lookups below go through
                    ' ChildNodes.Item(0).
                    MyRecordsXMLDoc.LoadXml("<VehicleRecords>" & parRawDLXMLDoc.GetElementsByTagName("SubE").Item(MyVehicleCounter).InnerXml & "</VehicleRecords>")

                    ' Covers all the Child Nodes (should be just 1)
                    MyCounter1 = 0
                    ' This is the document's own child count, which is one after the LoadXml
                    ' above, so the outer loop runs once per SubE.
                    MyRecordCount1 = MyRecordsXMLDoc.ChildNodes.Count
                    Do While MyCounter1 < MyRecordCount1
                        ' Covers all the other children nodes.
                        MyCounter2 = 0
                        MyRecordCount2 = MyRecordsXMLDoc.ChildNodes.Item(MyCounter1).ChildNodes.Count
                        Do While MyCounter2 < MyRecordCount2
                            Try
                                ' Matching is by exact element name; unlisted names fall to the
                                ' empty Case Else and are ignored. Example: CondCode 51, then
                                ' CondDesc, then CondDate yields that CondDate's text, while
                                ' CondCode 49 followed by CondDate leaves the result unchanged.
                                Select Case MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).Name
                                    Case "AdditionalData"
                                        'do nothing
                                    Case "RecordCondCode"
                                        Select Case MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim
                                            Case "50", "51", "52", "53", "54"
                                                'we need to find out if we interchange these records in elements processing
                                                MyOK50Found = True
                                            Case Else
                                                'do nothing
                                        End Select
                                    Case "CondCode"
                                        Select Case MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim
                                            Case "50", "51", "52", "53", "54"
                                                'we need to find out if we interchange these records in elements processing
                                                MyOK50Found = True
                                            Case Else
                                                'do nothing
                                        End Select
                                    Case "RecordCondDate"
                                        ' The date is taken only while the flag is set, and
                                        ' clearing it afterwards means one code supplies at most
                                        ' one date.
                                        If MyOK50Found = True Then
                                            MyOK50Date = MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim
                                            MyOK50Found = False
                                        End If
                                    Case "CondDate"
                                        If MyOK50Found = True Then
                                            MyOK50Date = MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim
                                            MyOK50Found = False
                                        End If
                                    Case "RecordCondDesc"
                                        'do nothing
                                    Case "CondDesc"
                                        'do nothing
                                    Case "RecordReasonCode"
                                        'do nothing
                                    Case "ReasonCode"
                                        'do nothing
                                    Case "HonorNothingDate"
                                        'do nothing
                                    Case "SurrenderTitleStateCode"
                                        ' do nothing
                                    Case "UnitCode"
                                        ' do nothing
                                    Case Else
                                End Select
                            Catch ex As Exception
                                ' An error on one child element is logged, and the Finally still
                                ' advances MyCounter2, so the scan moves on to the next element
                                ' instead of retrying the same one.
                                AppendSB(Me.Name.ToString & ": ProcessDataFile-E (1)")
                                AppendSB("Message: " & ex.Message)
                                AppendSB("Stack: " & ex.StackTrace)
                                LogGSB()
                            Finally
                                MyCounter2 += 1
                            End Try
                        Loop
                        MyCounter1 += 1
                    Loop
                Catch ex As Exception
                    ' Catch exception and append to Log File
                    AppendSB(Me.Name.ToString & ": ProcessDataFile-E (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                Finally
                    ' Advancing the SubE counter in Finally keeps a record that fails to parse
                    ' from stalling the outer loop; that record is skipped after logging.
                    MyRecordsXMLDoc = Nothing
                    MyVehicleCounter += 1
                End Try
            Loop
        Else
            'If there are no SubE's, and we want to have the ability to get a subH
            'We need a date that is before the issue date so that we guarantee that
            'we get a subH if there is one
            MyOK50Date = "01-JAN-1901"
        End If
        ' Callers must treat an empty result as no pending date; SetProcessResponseOrder checks
        ' for it before any conversion.
        Return MyOK50Date
    End Function

    ''' <summary>
    ''' Appends a RELEASE OF LIABILITY section for one SubJ record of the shared
    ''' TowAdminGlobal.DLXMLDoc to MySB and to DETtxtSubReports, and adds the buyer as a row of
    ''' DETlvwIP. MyIPCount is ByRef and must equal the number of rows already in DETlvwIP, because
    ''' the row just added is addressed as Items(MyIPCount). It is incremented here so the caller's
    ''' next row lands at the right index. Nothing is written when there are no SubJ elements.
    ''' </summary>
    Private Sub ProcessSubJ(ByRef MySB As System.Text.StringBuilder, ByRef MyIPCount As Integer)
        Dim MySubJSB As New System.Text.StringBuilder
        Dim MyIPSB As New System.Text.StringBuilder
        Dim MyVehicleCounter As Integer = 0
        Dim MyVehicleCount As Integer = TowAdminGlobal.DLXMLDoc.GetElementsByTagName("SubJ").Count
        Dim MyRecordsXMLDoc As Xml.XmlDocument
        Dim MyRecordCount1 As Integer
        Dim MyRecordCount2 As Integer
        Dim MyCounter1 As Integer
        Dim MyCounter2 As Integer
        Dim LatestSubJ As Integer

        If MyVehicleCount > 0 Then
            MySubJSB.Insert(0, "----------------------------------------")
            MySubJSB.Append(vbNewLine)
            MySubJSB.Append("RELEASE OF LIABILITY:")
            ' Only one record is reported: with several SubJ elements the one GetLatestSubJ picks,
            ' otherwise the first. The call sits outside the Try below, so a date that cannot be
            ' converted there propagates to this method's caller.
            If MyVehicleCount > 1 Then
                LatestSubJ = GetLatestSubJ(MyVehicleCount)
            Else
                LatestSubJ = 0
            End If
            Try
                MyRecordsXMLDoc = New Xml.XmlDocument
                MyRecordsXMLDoc.LoadXml("<VehicleRecords>" & TowAdminGlobal.DLXMLDoc.GetElementsByTagName("SubJ").Item(LatestSubJ).InnerXml & "</VehicleRecords>")

                ' Covers all the Child Nodes (should be just 1)
                MyCounter1 = 0
                MyRecordCount1 = MyRecordsXMLDoc.ChildNodes.Count
                Do While MyCounter1 < MyRecordCount1
                    ' A list row is added only when a nonblank ReportNewOwnerName exists. Address,
                    ' city and state fall back to N/A when their elements are missing, and the
                    ' last column is filled with N/A.
                    If MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerName").Count > 0 Then
                        If MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerName").Item(0).InnerText.ToString.Trim <> "" Then
                            DETlvwIP.Items.Add(MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerName").Item(0).InnerText.ToString.Trim)
                        If MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerAddress").Count > 0 Then
                            DETlvwIP.Items(MyIPCount).SubItems.Add(MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerAddress").Item(0).InnerText.ToString.Trim)
                        Else
                            DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                        End If
                        If MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerCity").Count > 0 Then
                            DETlvwIP.Items(MyIPCount).SubItems.Add(MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerCity").Item(0).InnerText.ToString.Trim)
                        Else
                            DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                        End If
                        If MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerState").Count > 0 Then
                            DETlvwIP.Items(MyIPCount).SubItems.Add(MyRecordsXMLDoc.GetElementsByTagName("ReportNewOwnerState").Item(0).InnerText.ToString.Trim)
                        Else
                            DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                        End If
                        DETlvwIP.Items(MyIPCount).SubItems.Add("N/A")
                        MyIPCount += 1
                        End If
                    End If
                    ' Covers all the other children nodes.
                    MyCounter2 = 0
                    MyRecordCount2 = MyRecordsXMLDoc.ChildNodes.Item(MyCounter1).ChildNodes.Count
                    ' Each report line begins with this break, which also closes the RELEASE OF
                    ' LIABILITY header line before the first field.
                    MySubJSB.Append(vbNewLine)
                    Do While MyCounter2 < MyRecordCount2
                        Try
                            ' Unrecognised elements hit the empty Case Else, but the newline after
                            ' the Select still runs, so each leaves a blank line. Example:
                            ' ReportNewOwnerName, an unlisted element, then SellingPrice produce a
                            ' Vehicle Purchased By line, a blank line and a Selling Price line, in
                            ' document order.
                            Select Case MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).Name
                                Case "ReportNewOwnerName"
                                    MySubJSB.Append("Vehicle Purchased By: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "ReportNewOwnerAddress"
                                    MySubJSB.Append("Buyer Address: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "ReportNewOwnerCity"
                                    MySubJSB.Append("Buyer City: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "ReportNewOwnerState"
                                    MySubJSB.Append("Buyer State: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "ReportedDateOfSale"
                                    MySubJSB.Append("Reported Date Of Sale: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "SellersNameMatch"
                                    MySubJSB.Append("Sellers Name Match: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "NoticeOfReleaseOnFile"
                                    MySubJSB.Append("Notice Of Release On File: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "DealerNoticeOfPurchase"
                                    MySubJSB.Append("Dealer Notice Of Purchase: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "DeptReceiptDate"
                                    MySubJSB.Append("Dept Receipt Date: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case "SellingPrice"
                                    MySubJSB.Append("Selling Price: ")
                                    MySubJSB.Append(MyRecordsXMLDoc.ChildNodes.Item(0).ChildNodes.Item(MyCounter2).InnerText.ToString.Trim)
                                Case Else
                            End Select
                            MySubJSB.Append(vbNewLine)
                        Catch ex As Exception
                            ' A failing field is logged and skipped; the Finally advances the
                            ' counter so the rest of the record is still reported.
                            AppendSB(Me.Name.ToString & ": ProcessDataFile-J (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                        Finally
                            MyCounter2 += 1
                        End Try
                    Loop
                    MyCounter1 += 1
                Loop
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": ProcessDataFile-J (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            Finally
                ' Running in Finally means whatever text was built before an error still reaches
                ' MySB and the text box. The builders are local, so emptying them does not affect
                ' later calls.
                MySB.Append(MySubJSB.ToString)
                DETtxtSubReports.Text = DETtxtSubReports.Text & MySubJSB.ToString
                MySubJSB.Remove(0, MySubJSB.Length)
                MyIPSB.Remove(0, MyIPSB.Length)
                MyRecordsXMLDoc = Nothing
                MyVehicleCounter += 1
            End Try
            ' The closing separator goes to MySB only, not to DETtxtSubReports.
            MySB.Append("----------------------------------------")
            MySB.Append(vbNewLine)
        End If
    End Sub

    ''' <summary>
    ''' Returns the index of the SubJ element in the shared document whose ReportedDateOfSale is
    ''' latest. It first compares the first two elements, then tests each further element against
    ''' the current choice. At least two SubJ elements are needed, since Item(1) is loaded
    ''' unconditionally; ProcessSubJ calls it only in that case. MySubJCount is ByRef but only read.
    ''' </summary>
    Private Function GetLatestSubJ(ByRef MySubJCount As Integer) As Integer
        Dim MySubJ1XMLDoc As New Xml.XmlDocument
        Dim MySubJ2XMLDoc As New Xml.XmlDocument
        Dim MyCounter As Integer
        Dim ReturnVal As Integer

        MySubJ1XMLDoc.LoadXml("<VehicleRecords>" & TowAdminGlobal.DLXMLDoc.GetElementsByTagName("SubJ").Item(0).InnerXml & "</VehicleRecords>")
        MySubJ2XMLDoc.LoadXml("<VehicleRecords>" & TowAdminGlobal.DLXMLDoc.GetElementsByTagName("SubJ").Item(1).InnerXml & "</VehicleRecords>")

        ' Ties go to the later index because only a strictly greater first date keeps index 0. An
        ' element with a date beats one without, and -1 marks that neither of the two has a date.
        If MySubJ1XMLDoc.GetElementsByTagName("ReportedDateOfSale").Count > 0 Then
            If MySubJ2XMLDoc.GetElementsByTagName("ReportedDateOfSale").Count > 0 Then
                If Date.Compare(MySubJ1XMLDoc.GetElementsByTagName("ReportedDateOfSale").Item(0).InnerText.ToString.Trim, MySubJ2XMLDoc.GetElementsByTagName("ReportedDateOfSale").Item(0).InnerText.ToString.Trim) > 0 Then
                    ReturnVal = 0
                Else
                    ReturnVal = 1
                End If
            Else
                ReturnVal = 0
            End If
        Else
            If MySubJ2XMLDoc.GetElementsByTagName("ReportedDateOfSale").Count > 0 Then
                ReturnVal = 1
            Else
                ReturnVal = -1
            End If
        End If

        MyCounter = 2
        If MySubJCount > 2 Then
            ' Example with three dates where the middle one is latest: the first comparison gives
            ' 1; then index 1 against index 2 compares above zero, so the result stays 1.
            Do While MyCounter < MySubJCount
                ' -1 becomes 0 before use because Item(-1) would return Nothing; every record so
                ' far lacked a date, so the first one stands in as the current choice.
                If ReturnVal = -1 Then
                    ReturnVal = 0
                End If
                MySubJ1XMLDoc.LoadXml("<VehicleRecords>" & TowAdminGlobal.DLXMLDoc.GetElementsByTagName("SubJ").Item(ReturnVal).InnerXml & "</VehicleRecords>")
                MySubJ2XMLDoc.LoadXml("<VehicleRecords>" & TowAdminGlobal.DLXMLDoc.GetElementsByTagName("SubJ").Item(MyCounter).InnerXml & "</VehicleRecords>")
                If MySubJ1XMLDoc.GetElementsByTagName("ReportedDateOfSale").Count > 0 Then
                    If MySubJ2XMLDoc.GetElementsByTagName("ReportedDateOfSale").Count > 0 Then
                        If Date.Compare(MySubJ1XMLDoc.GetElementsByTagName("ReportedDateOfSale").Item(0).InnerText.ToString.Trim, MySubJ2XMLDoc.GetElementsByTagName("ReportedDateOfSale").Item(0).InnerText.ToString.Trim) > 0 Then
                            ReturnVal = ReturnVal
                        Else
                            ReturnVal = MyCounter
                        End If
                    Else
                        ReturnVal = ReturnVal
                    End If
                Else
                    ' When the current choice has no date, a candidate with one replaces it. Two
                    ' undated records reset the result to -1, which the next pass or the final
                    ' check turns into 0.
                    If MySubJ2XMLDoc.GetElementsByTagName("ReportedDateOfSale").Count > 0 Then
                        ReturnVal = MyCounter
                    Else
                        ReturnVal = -1
                    End If
                End If
                MyCounter += 1
            Loop
        End If

        ' A final -1 means no SubJ had a ReportedDateOfSale, and the first one is returned.
        If ReturnVal = -1 Then
            Return 0
        Else
            Return ReturnVal
        End If

    End Function

End Class
