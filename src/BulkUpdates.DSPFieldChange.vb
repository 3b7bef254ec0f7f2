Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

    ' This handles dispatch shift field selections, the boolean variables are to be set by this 
    ' control, by setting proceed to false, no action will be taken.  Setting proceed to true and 
    ' updatedatasource to false, the caller will cause any required action to take place, the 
    ' newvalue is to be used as the replacement string for the field, the ReturnIsDate variable is
    ' also available to be used by the caller to determine the string format before incorporating
    ' it into the newvalue variable.
    Private Function DSPFieldChange(ByRef myproceed As Boolean, updatedatasource As Boolean, ByRef mynewvalue As String, ByRef returnisdate As Boolean) As String

        ' The return value is the database column name only when myproceed ends True and
        ' updatedatasource is True. In every other case it is "". A call with updatedatasource
        ' False only validates the inputs, so an empty result then does not mean the selection was
        ' rejected, and mynewvalue is left exactly as the caller passed it.
        Dim MyDBField As String = ""
        ' This assigns the returnisdate parameter, because names are not case-sensitive, and it
        ' runs on every call before any branch. The text branches never set it themselves and rely
        ' on this reset. Moving it inside the Select would leave a True from an earlier call in
        ' the caller's variable.
        ReturnIsDate = False
        ' Each Case label must match the text of the field combo exactly as Select Case compares
        ' it. An item renamed or added in the combo without a matching Case falls to Case Else.
        ' That only sets myproceed to False, so the update is silently refused rather than raising
        ' an error.
        Select Case DSPcboSelectField.Text

            ' This field reads the combo box, not the text box, so anything typed in
            ' DSPtxtNewValue is ignored when CURRENT STATUS is selected.
            Case "CURRENT STATUS"
                ' Set proceed as true if the combo box has a value otherwise set as false
                If DSPcboNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPcboNewValue.Text)
                        returnisdate = False
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "CURRENT_STATUS"
                    End If
                End If

            Case "ADD/REMOVE FROM QUEUE"
                ' Set proceed as true if one or the other radio button is checked, otherwise set as false
                If Not (DSPradKeep.Checked Or DSPradRemove.Checked) Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        If DSPradRemove.Checked Then
                            ' The radio choice becomes a bare True or False token for
                            ' DISPATCH_COMPLETE, not a quoted literal. Remove gives "True" and
                            ' Keep gives "False", and returnisdate stays False from the reset at
                            ' the top.
                            mynewvalue = "True"
                        Else
                            mynewvalue = "False"
                        End If
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "DISPATCH_COMPLETE"
                    End If
                End If

            Case "PICKUP DATE/TIME"
                ' Set proceed as true if the date time picker has a value otherwise set as false
                If DSPdtpNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        ' The picker's date is handed back as unquoted text, unlike the text fields.
                        ' returnisdate is set True so the caller knows it must convert or quote
                        ' the value before using it. The text is not the picker's display format,
                        ' which CDate cannot read on a day-month culture.
                        mynewvalue = DSPdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        returnisdate = True
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "PICKUP_TIME_ACTUAL"
                    End If
                End If

            Case "DROP DATE/TIME"
                ' Set proceed as true if the date time picker has a value otherwise set as false
                If DSPdtpNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        ' As with the pickup time, this is the picker's date as unquoted text with
                        ' returnisdate True, so the caller must format it before use.
                        mynewvalue = DSPdtpNewValue.Value.ToString("yyyy-MM-dd HH:mm")
                        returnisdate = True
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "DROP_TIME_ACTUAL"
                    End If
                End If

            ' The check refuses only exactly empty text. A single space passes and is written as '
            ' ', so no field can be set to empty from this screen. The same rule holds for every
            ' text box field below.
            Case "BILLING NAME"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "BILLING_NAME"
                    End If
                End If

            Case "CALL NUMBER"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "CALL_NUMBER"
                    End If
                End If

            Case "COMMENTS"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "COMMENTS"
                    End If
                End If

            Case "COMPANY NAME"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "COMPANY_NAME"
                    End If
                End If

            Case "CONTACT NAME"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "CONTACT_NAME"
                    End If
                End If

            Case "CONTACT PHONE"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "CONTACT_PHONE"
                    End If
                End If

            Case "DRIVER LICENSE NUMBER"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        ' Here the column name differs from the combo label, as it does for
                        ' VEHICLE_DRIVER_STATE below, so the label and the column must be kept in
                        ' step by hand.
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_DRIVER_NUMBER"
                    End If
                End If

            Case "DRIVER LICENSE STATE"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_DRIVER_STATE"
                    End If
                End If

            Case "DROP ADDRESS"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "DROP_ADDRESS"
                    End If
                End If

            Case "DROP CITY"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "DROP_CITY"
                    End If
                End If

            Case "DROP LOCATION"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "DROP_LOCATION"
                    End If
                End If

            Case "DROP STATE"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "DROP_STATE"
                    End If
                End If

            Case "DROP ZIP"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "DROP_ZIP"
                    End If
                End If

            Case "EMPLOYEE CODE"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "EMPLOYEE_CODE"
                    End If
                End If

            Case "INVOICE NUMBER"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "INVOICE_NUMBER"
                    End If
                End If

            Case "PICKUP ADDRESS"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "PICKUP_ADDRESS"
                    End If
                End If

            Case "PICKUP CITY"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "PICKUP_CITY"
                    End If
                End If

            Case "PICKUP LOCATION"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "PICKUP_LOCATION"
                    End If
                End If

            Case "PICKUP STATE"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "PICKUP_STATE"
                    End If
                End If

            Case "PICKUP ZIP"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "PICKUP_ZIP"
                    End If
                End If

            Case "PO NUMBER"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "PO_NUMBER"
                    End If
                End If

            Case "TRUCK NUMBER"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "TRUCK_NUMBER"
                    End If
                End If

            Case "VEHICLE BODY"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_BODY"
                    End If
                End If

            Case "VEHICLE COLOR"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_COLOR"
                    End If
                End If

            Case "VEHICLE LICENSE NUMBER"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_LICENSE_NUMBER"
                    End If
                End If

            Case "VEHICLE LICENSE STATE"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_LICENSE_STATE"
                    End If
                End If

            Case "VEHICLE LICENSE TYPE"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_LICENSE_TYPE"
                    End If
                End If

            Case "VEHICLE LICENSE YEAR"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_LICENSE_YEAR"
                    End If
                End If

            Case "VEHICLE MAKE"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_MAKE"
                    End If
                End If

            Case "VEHICLE MODEL"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_MODEL"
                    End If
                End If

            Case "VEHICLE VIN"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_VIN"
                    End If
                End If

            Case "VEHICLE YEAR"
                ' Set proceed as true if the textbox has a value otherwise set as false
                If DSPtxtNewValue.Text = "" Then
                    myproceed = False
                Else
                    myproceed = True
                    ' Set Newvalue with any required modification if UpdateDataSource is True
                    If updatedatasource Then
                        mynewvalue = QuoteLiteral(DSPtxtNewValue.Text)
                        ' Set myDBfield with the correcponding field name in the database if UpdateDataSource is True
                        MyDBField = "VEHICLE_YEAR"
                    End If
                End If

            Case ""
                ' Set proceed as false as no field has been selected
                myproceed = False
            ' Reaching here, or the empty selection above, leaves mynewvalue untouched and
            ' returnisdate False, and the final check turns the result into "".
            Case Else
                ' Set proceed as false for any field that is not handled
                myproceed = False

        End Select
        ' Set MyDBfield to "" if proceed is false
        If Not myproceed Then MyDBField = ""
        ' Return the field name in the database
        Return MyDBField
    End Function

    ' Wraps text as a quoted SQL string literal, doubling any embedded quote characters
    Private Shared Function QuoteLiteral(value As String) As String
        ' Doubling each quote keeps the value a single literal, so O'Brien becomes 'O''Brien' and
        ' an empty string becomes ''. Only the single quote character is changed. A Nothing value
        ' would throw on Replace; every caller in this class passes a control's Text after
        ' checking it is not empty.
        Return "'" & value.Replace("'", "''") & "'"
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnProceed_Click(sender As Object, e As EventArgs) Handles btnProceed.Click
        WorkingBit = True
        ' The counter goes up before the check, so a call made while another run is still inside
        ' ExecuteBU sees a count above 1. That call does not reset the progress values or start
        ' its own xprocess.
        XProcessCount += 1
        ' A new ClassXProcessing is built on every call, but only the outermost call starts it.
        ' The instance from a nested call is never started.
        Dim xprocess As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            ' Forcing the count to 1 also repairs a count that had gone to zero or below, for
            ' example -2 becomes -1 after the increment and is then set to 1. Progress therefore
            ' always starts at 1 of 100.
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            xprocess.Start()
        End If

        ExecuteBU()

        ' Only when the count returns to 0 is WorkingBit cleared and the reference released. An
        ' inner call leaves both for the outer call to finish. Clamping to 0 keeps a count that
        ' went negative from blocking the start check on the next run.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            xprocess = Nothing
            GC.Collect()
        End If
    End Sub

    Private Sub IMPbtnAddInvoice_Click(sender As Object, e As EventArgs) Handles IMPbtnAddInvoice.Click
        ' Only exactly empty text is refused. Whitespace and duplicate numbers are added as typed,
        ' and the box is cleared only after an item is added.
        If Not IMPtxtAddInvoice.Text = "" Then
            IMPlvwInvoiceList.Items.Add(IMPtxtAddInvoice.Text)
            IMPtxtAddInvoice.Text = ""
        End If
    End Sub

    Private Sub IMPbtnRemoveInvoice_Click(sender As Object, e As EventArgs) Handles IMPbtnRemoveInvoice.Click
        ' Check for Selected items
        If IMPlvwInvoiceList.SelectedItems.Count > 0 Then
            ' Remove selected items from the last to the first
            For I As Integer = IMPlvwInvoiceList.SelectedItems.Count To 1 Step -1
                IMPlvwInvoiceList.SelectedItems.Item(I - 1).Remove()
            Next
        Else
            MsgBox("Please select an invoice to remove.", vbOKOnly, "No Invoice Selected")
        End If
    End Sub

    Private Sub TRNbtnAddInvoice_Click(sender As Object, e As EventArgs) Handles TRNbtnAddInvoice.Click
        ' Same rule as the other add buttons: empty text is ignored, while duplicates and
        ' whitespace are added unchanged.
        If Not TRNtxtAddInvoice.Text = "" Then
            TRNlvwInvoiceList.Items.Add(TRNtxtAddInvoice.Text)
            TRNtxtAddInvoice.Text = ""
        End If
    End Sub

    Private Sub TRNbtnRemoveInvoice_Click(sender As Object, e As EventArgs) Handles TRNbtnRemoveInvoice.Click
        ' Unlike the other list's remove, this requires exactly one selected item. With two or
        ' more selected it shows the same message as with none, and nothing is removed.
        If TRNlvwInvoiceList.SelectedItems.Count = 1 Then
            TRNlvwInvoiceList.SelectedItems.Item(0).Remove()
        Else
            MsgBox("Please select an invoice to remove.", vbOKOnly, "No Invoice Selected")
        End If
    End Sub

    Private Sub DSPbtnAddInvoice_Click(sender As Object, e As EventArgs) Handles DSPbtnAddInvoice.Click
        ' Same rule as the other add buttons: empty text is ignored, while duplicates and
        ' whitespace are added unchanged.
        If Not DSPtxtAddInvoice.Text = "" Then
            DSPlvwInvoiceList.Items.Add(DSPtxtAddInvoice.Text)
            DSPtxtAddInvoice.Text = ""
        End If
    End Sub

    Private Sub DSPbtnRemoveInvoice_Click(sender As Object, e As EventArgs) Handles DSPbtnRemoveInvoice.Click
        ' Exactly one item must be selected. With two or more selected it shows the "please
        ' select" message and removes nothing.
        If DSPlvwInvoiceList.SelectedItems.Count = 1 Then
            DSPlvwInvoiceList.SelectedItems.Item(0).Remove()
        Else
            MsgBox("Please select a dispatch call to remove.", vbOKOnly, "No Call Number Selected")
        End If
    End Sub

End Class
