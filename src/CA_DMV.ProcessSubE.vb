' Turns every SubE element of DLXMLDoc into labelled text lines for the text box and for the
' caller's StringBuilder, and raises MyDMVStop when a SubE status check asks for it. Each SubE's
' inner XML is loaded into its own document, and each child element becomes one "Label: value"
' line. Condition codes go through SubEStatus and condition dates through FormatDMVDate. Unknown
' elements keep their tag name as the label. Errors are logged through AppendSB and LogGSB, and
' processing then moves on.
Imports System.Xml
Imports Telerik.WinControls.UI

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

#Region "DMV File Processing."


    Private Sub ProcessSubE(ByRef MySB As System.Text.StringBuilder, ByRef MyDMVStop As Boolean)

        Dim RemovalSB As New System.Text.StringBuilder()
        Dim StatusSB As New System.Text.StringBuilder()
        ' Shared by every SubE and read only after the loop, so one positive status anywhere stops
        ' the whole file.
        Dim HoldDMVStatus As Boolean = False
        Dim MyCntr As Integer = 0
        Dim SubECount As Integer = DLXMLDoc.GetElementsByTagName("SubE").Count

        If SubECount > 0 Then

            ' The builder is cleared after each SubE, so only the first block starts with this
            ' separator. With two SubE elements the output is one separator, block one, block two,
            ' then the closing separator.
            RemovalSB.Insert(0, "----------------------------------------")

            Do While MyCntr < SubECount
                Dim myDoc As XmlDocument

                Try
                    myDoc = New XmlDocument()
                    ' The inner XML is wrapped in a single root because a SubE can hold several
                    ' sibling elements, and LoadXml requires exactly one root element.
                    Call myDoc.LoadXml("<VehicleRecords>" & DLXMLDoc.GetElementsByTagName("SubE").Item(MyCntr).InnerXml & "</VehicleRecords>")

                    Dim VehCnt As Integer = 0
                    ' The document's only child is the wrapping root, so this loop runs once per
                    ' SubE and Item(0) below refers to that same root.
                    Dim VehTotal As Integer = myDoc.ChildNodes.Count


                    Do While VehCnt < VehTotal

                        Dim ChildNodeCnt As Integer = 0

                        Dim ChildNodesTtl As Integer = myDoc.ChildNodes.Item(VehCnt).ChildNodes.Count

                        Do While ChildNodeCnt < ChildNodesTtl
                            ' Each field has its own Try, so one bad field is logged and skipped
                            ' while the remaining fields are still written.
                            Try
                                ' The newline goes before each field, so the first field starts on
                                ' the line after the separator.
                                RemovalSB.Append(vbNewLine)
                                Select Case myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).Name
                                    Case "AdditionalData"


                                        RemovalSB.Append("Additional Data: ")
                                        RemovalSB.Append(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim)

                                    Case "RecordCondCode", "CondCode"
                                        RemovalSB.Append("DMV Condition Code: ")
                                        ' Only this call receives HoldDMVStatus, so any request to
                                        ' stop must come from SubEStatus.
                                        RemovalSB.Append(SubEStatus(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim, "", HoldDMVStatus))

                                    Case "RecordCondDate", "CondDate"

                                        RemovalSB.Append("Record Condition Date: ")
                                        RemovalSB.Append(FormatDMVDate(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim, True))


                                    Case "RecordCondDesc", "CondDesc"

                                        RemovalSB.Append("Record Condition Description: ")
                                        RemovalSB.Append(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim)

                                    Case "RecordReasonCode", "ReasonCode"

                                        RemovalSB.Append("DMV Reason Code: ")
                                        RemovalSB.Append(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim)

                                    Case "HonorNothingDate"
                                        RemovalSB.Append("Honor Nothing Date: ")
                                        RemovalSB.Append(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim)

                                    Case "SurrenderTitleStateCode"
                                        RemovalSB.Append("Surrender Title State Code: ")
                                        RemovalSB.Append(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim)

                                    Case "UnitCode"
                                        RemovalSB.Append("Unit Code: ")
                                        RemovalSB.Append(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim)

                                    Case Else
                                        ' Unrecognised elements are still shown, using their raw
                                        ' tag name as the label.
                                        RemovalSB.Append(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).Name & ": ")
                                        RemovalSB.Append(myDoc.ChildNodes.Item(0).ChildNodes.Item(ChildNodeCnt).InnerText.ToString.Trim)


                                End Select


                            Catch ex As Exception

                                Call AppendSB(Me.Name.ToString & ": ProcessDataFile-E (1)")
                                Call AppendSB("Message: " & ex.Message)
                                Call AppendSB("Stack: " & ex.StackTrace)
                                Call LogGSB()

                            Finally
                                ' The counter is advanced in Finally so that a failed field cannot
                                ' repeat forever.
                                ChildNodeCnt += 1

                            End Try

                        Loop
                        RemovalSB.Append(vbNewLine)

                        VehCnt += 1
                    Loop

                    ' This runs only if loading and parsing succeeded, so a failed SubE adds
                    ' nothing to the text box.
                    DETtxtSubReports.Text = DETtxtSubReports.Text & RemovalSB.ToString

                Catch ex As Exception

                    Call AppendSB(Me.Name.ToString & ": ProcessDataFile-E (1)")
                    Call AppendSB("Message: " & ex.Message)
                    Call AppendSB("Stack: " & ex.StackTrace)
                    Call LogGSB()

                Finally
                    ' This runs even after a failure, so MySB can receive text that the text box
                    ' never got.
                    MySB.Append(RemovalSB.ToString)
                    RemovalSB.Remove(0, RemovalSB.Length)
                    StatusSB.Remove(0, StatusSB.Length)
                    myDoc = Nothing
                    MyCntr += 1

                End Try

            Loop

            ' The closing separator goes to MySB only, not to the text box.
            MySB.Append("----------------------------------------")
            MySB.Append(vbNewLine)

            ' The flag is only ever set to True here, never cleared, so a stop requested earlier
            ' by the caller is kept.
            If HoldDMVStatus Then MyDMVStop = True


        End If

    End Sub

#End Region

End Class
