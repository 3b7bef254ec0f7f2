' Prepares a text-messaging form. On load it points the shared OleDb connection at the configured
' database, fills the list of active, text-enabled employees, and applies carried-over message
' text, security rights and any automatic send request held in global flags. Two buttons prompt
' for a dispatch call number or an impound invoice number, fetch that record, and turn its first
' row into a multi-line message body and subject, copying addresses into the GPS fields as well.
' Global flags such as LoadHistory, TXTMSGAutoLoad and gvTDSyncActive act as one-shot requests:
' each is read during load and then reset. Each query opens OleDbConnection1 only for its fill and
' closes it in a Finally block, so the connection is left closed between calls.
Partial Public Class TextMessaging
    Inherits System.Windows.Forms.Form

#Region "Global Variables"
#End Region
    Private Sub TextMessaging_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Records in MySFL whether SubFormLoading was already set by a caller before this load
        ' sets it to True for its own duration.
        If SubFormLoading Then MySFL = True Else MySFL = False
        SubFormLoading = True
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        ' A pending history message is copied into the editor once. Body and subject globals are
        ' then cleared and LoadHistory reset, so the next open starts blank. TXTMSGRecipient is
        ' copied but not cleared.
        If LoadHistory = True Then
            txtComments.Text = TXTMSGBody
            txtSubject.Text = TXTMSGSubject
            txtRecipient.Text = TXTMSGRecipient
            ' Clears any list selection so the recipient typed in txtRecipient is the one used,
            ' not a bound employee row.
            cboRecipient.SelectedIndex = -1
            cboRecipient.Text = ""
            TXTMSGBody = ""
            TXTMSGSubject = ""
            LoadHistory = False
        End If
        ' Shows the current character count of the message body, which may already hold history
        ' text at this point.
        lblCount.Text = txtComments.TextLength.ToString
        radSendNow.Checked = True
        Try
            ' All three queries keep only active, text-enabled employees ordered by code. The SQL
            ' branch writes the flags as 0 and 1. The MDE branch and any other type use the False
            ' and True literals.
            Select Case SQL_DatabaseType
                Case Is = "MDE"
                    OleDbDataAdapter7.SelectCommand.CommandText = "SELECT COMMENTS, EMPLOYEE_ADDRESS, EMPLOYEE_CITY, EMPLOYEE_CODE, EMPLOYEE_CONTACT, EMPLOYEE_CONTACT_NUMBER, EMPLOYEE_HOME_NUMBER, EMPLOYEE_LICENSE, EMPLOYEE_NAME, EMPLOYEE_STATE, EMPLOYEE_TEXT_ENABLED, EMPLOYEE_TEXT_NUMBER, EMPLOYEE_ZIP, INACTIVE FROM tbl_EMPLOYEE WHERE (INACTIVE = False) AND (EMPLOYEE_TEXT_ENABLED = True) ORDER BY EMPLOYEE_CODE"
                Case Is = "SQL"
                    OleDbDataAdapter7.SelectCommand.CommandText = "SELECT COMMENTS, EMPLOYEE_ADDRESS, EMPLOYEE_CITY, EMPLOYEE_CODE, EMPLOYEE_CONTACT, EMPLOYEE_CONTACT_NUMBER, EMPLOYEE_HOME_NUMBER, EMPLOYEE_LICENSE, EMPLOYEE_NAME, EMPLOYEE_STATE, EMPLOYEE_TEXT_ENABLED, EMPLOYEE_TEXT_NUMBER, EMPLOYEE_ZIP, INACTIVE FROM tbl_EMPLOYEE WHERE (INACTIVE = 0) AND (EMPLOYEE_TEXT_ENABLED = 1) ORDER BY EMPLOYEE_CODE"
                Case Else
                    OleDbDataAdapter7.SelectCommand.CommandText = "SELECT COMMENTS, EMPLOYEE_ADDRESS, EMPLOYEE_CITY, EMPLOYEE_CODE, EMPLOYEE_CONTACT, EMPLOYEE_CONTACT_NUMBER, EMPLOYEE_HOME_NUMBER, EMPLOYEE_LICENSE, EMPLOYEE_NAME, EMPLOYEE_STATE, EMPLOYEE_TEXT_ENABLED, EMPLOYEE_TEXT_NUMBER, EMPLOYEE_ZIP, INACTIVE FROM tbl_EMPLOYEE WHERE (INACTIVE = False) AND (EMPLOYEE_TEXT_ENABLED = True) ORDER BY EMPLOYEE_CODE"
            End Select
            OleDbConnection1.Open()
            ' Clearing first keeps a repeated load from stacking duplicate employee rows on top of
            ' the previous fill.
            DS_Employee_Info1.Clear()
            OleDbDataAdapter7.Fill(DS_Employee_Info1)
            ' BindLists runs only after a successful fill; if Open or Fill throws, the catch block
            ' runs instead and it is skipped.
            BindLists(Me)
        Catch ex As Exception
            ' Errors are written to the log buffer with form name, message and stack, then shown.
            ' ProcessingPause and SplashPause are set only while the modal box is open.
            AppendSB(Me.Name.ToString & ": Load") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        Finally
            ' Runs whether the fill succeeded or failed, so the connection is never left open by
            ' the load.
            OleDbConnection1.Close()
        End Try

        ' Moves the employee binding to the last row and back. The end position is always the
        ' first row.
        BindingContext(DS_Employee_Info1, "tbl_EMPLOYEE").Position = 0
        BindingContext(DS_Employee_Info1, "tbl_EMPLOYEE").Position = Me.BindingContext(DS_Employee_Info1, "tbl_EMPLOYEE").Count - 1
        BindingContext(DS_Employee_Info1, "tbl_EMPLOYEE").Position = 0
        ' Security only restricts when Security_Activate is on. Then a user without dispatch,
        ' impound or transport edit rights cannot send. Any one of the three rights keeps the
        ' button enabled.
        If Security_Activate = True Then
            If Security_Dispatch_Edit = True Or Security_Impound_Edit = True Or Security_Transport_Edit = True Then
            Else
                btnSendTxt.Enabled = False
            End If
        End If
        cboRecipient.SelectedIndex = -1
        ' Handles an automatic request. IMP and TRN do nothing. DSP closes the form only when
        ' AutoLoadDSP reports True. DELAYEDTXT and SECURITYTXT always call DelaySend and close.
        ' Execution continues after Close, so the flag reset below still runs.
        If TXTMSGAutoLoad = True Then
            Select Case TXTMSGAutoLoadType
                Case Is = "IMP"
                Case Is = "TRN"
                Case Is = "DSP"
                    If AutoLoadDSP() = True Then Close()
                Case Is = "DELAYEDTXT"
                    DelaySend()
                    Close()
                Case Is = "SECURITYTXT"
                    DelaySend()
                    Close()
            End Select
            TXTMSGAutoLoad = False
            TXTMSGAutoLoadType = ""
        Else
            ' With no automatic request, the whole body is pre-selected so typing replaces it.
            txtComments.SelectAll()
        End If
        ' A pending sync request is consumed here and leaves the GPS group enabled. Without one,
        ' the group starts disabled until a dispatch is loaded.
        If gvTDSyncActive = True Then
            gvTDSyncActive = False
        Else
            gbxGPS.Enabled = False
        End If

        SubFormLoading = False
    End Sub


    ''' <summary>
    ''' Loads one dispatch by call number into the message. An empty answer, which is also what a
    ''' cancelled prompt returns, leaves the form untouched.
    ''' </summary>
    Private Sub btnDispatchInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispatchInfo.Click
        Dim ActiveTemp As String = InputBox("Please Enter the Call Number", "Load Paging Info")
        Select Case ActiveTemp
            Case Is = ""
            Case Else
                ' The GPS group is enabled even if the lookup later finds nothing, unlike the
                ' impound button, which disables it.
                gbxGPS.Enabled = True
                ' Apostrophes in the typed value are doubled so the value stays inside the quoted
                ' SQL literal.
                DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE CALL_NUMBER = '" & ActiveTemp.Replace("'", "''") & "'"
                Try
                    ' Opens only if closed, because the load handler and earlier clicks leave the
                    ' connection closed after their Finally blocks.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_DISPATCH1.Clear()
                    DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": DispatchInfo") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB()
                    ProcessingPause = True : SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False : ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                ' Only the first returned row is used. With no rows, the body shows a not-found
                ' note and the subject is blanked.
                If Me.BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count > 0 Then
                    Dim Text As New System.Text.StringBuilder
                    ' Insert at position 0 on the empty builder acts as a plain append. The call
                    ' number also goes to lblGPSOrderID.
                    Text.Insert(0, "Call #" & DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER.ToString)
                    lblGPSOrderID.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER.ToString
                    Text.Append(vbCrLf)
                    Text.Append("Vehicle:")
                    Text.Append(vbCrLf)
                    ' A field holding exactly "." is skipped. The others are joined with ", ".
                    ' Example: year 2015, make Honda, model, plate and VIN ".", color Red gives
                    ' "2015, Honda, Red". Color has no trailing separator, but if color is "." the
                    ' line ends with ", ".
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_YEAR.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_YEAR.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MAKE.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MAKE.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MODEL.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MODEL.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_VIN.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_VIN.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_COLOR.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_COLOR.ToString)
                    End If


                    Text.Append(vbCrLf)
                    Text.Append("Contact:")
                    Text.Append(vbCrLf)
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME.ToString)
                        Text.Append(", ")
                        ' Contact name and phone also fill the GPS text boxes. When a field is "."
                        ' its box is left unchanged.
                        txtContactName.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME.ToString
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE.ToString)
                        txtContactPhone.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE.ToString
                    End If

                    Text.Append(vbCrLf)
                    Text.Append("Pickup:")
                    Text.Append(vbCrLf)
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_LOCATION.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_LOCATION.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS.ToString)
                        Text.Append(", ")
                        txtPickupStreet.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS.ToString
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY.ToString)
                        txtPickupCity.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY.ToString
                    End If
                    ' State and zip are not added to the message text. They only fill the pickup
                    ' boxes, falling back to StateName and CompanyZipCode when the field is ".".
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_STATE.ToString <> "." Then
                        txtPickupState.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_STATE.ToString
                    Else
                        txtPickupState.Text = StateName
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ZIP.ToString <> "." Then
                        txtPickupZip.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ZIP.ToString
                    Else
                        txtPickupZip.Text = CompanyZipCode
                    End If

                    Text.Append(vbCrLf)
                    Text.Append("Drop:")
                    Text.Append(vbCrLf)
                    ' Drop fields follow the pickup pattern and feed the drop GPS boxes, with the
                    ' same state and zip fallbacks.
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_LOCATION.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_LOCATION.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS.ToString)
                        Text.Append(", ")
                        txtDropStreet.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS.ToString
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY.ToString <> "." Then
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY.ToString)
                        txtDropCity.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY.ToString
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_STATE.ToString <> "." Then
                        txtDropState.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_STATE.ToString
                    Else
                        txtDropState.Text = StateName
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ZIP.ToString <> "." Then
                        txtDropZip.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ZIP.ToString
                    Else
                        txtDropZip.Text = CompanyZipCode
                    End If

                    ' Billing name, PO number and notes each get their own labelled line, and only
                    ' when present, so a record with none adds nothing after the drop line.
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).BILLING_NAME.ToString <> "." Then
                        Text.Append(vbCrLf)
                        Text.Append("Billing Name: ")
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).BILLING_NAME.ToString)
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).PO_NUMBER.ToString <> "." Then
                        Text.Append(vbCrLf)
                        Text.Append("PO Number: ")
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).PO_NUMBER.ToString)
                    End If
                    If DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMMENTS.ToString <> "." Then
                        Text.Append(vbCrLf)
                        Text.Append("Notes: ")
                        Text.Append(DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMMENTS.ToString)
                    End If
                    ' The assembled text replaces whatever the body held, and the subject becomes
                    ' "Dispatch #" plus the call number.
                    txtComments.Text = Text.ToString
                    txtSubject.Text = "Dispatch #" & DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER.ToString
                Else
                    txtComments.Text = "Dispatch not found."
                    txtSubject.Text = ""
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Loads one impound by invoice number into the message, following the dispatch pattern. Its
    ''' location goes into the pickup boxes, and it has no drop section.
    ''' </summary>
    Private Sub btnImpoundInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpoundInfo.Click
        Dim ActiveTemp As String = InputBox("Please Enter the Invoice Number", "Load Paging Info")
        Select Case ActiveTemp
            Case Is = ""
            Case Else
                ' Impound records disable the GPS group, even if the invoice is not found.
                gbxGPS.Enabled = False
                ' The typed invoice number has apostrophes doubled before it is placed in the
                ' quoted literal.
                OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = '" & ActiveTemp.Replace("'", "''") & "'"
                Try
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DS_tbl_IMPOUNDS1.Clear()
                    DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                Catch ex As Exception
                    AppendSB(Me.Name.ToString & ": ImpoundInfo") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LogGSB()
                    ProcessingPause = True : SplashPause = True
                    MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    SplashPause = False : ProcessingPause = False
                Finally
                    OleDbConnection1.Close()
                End Try
                ' Only the first row is read. An empty result shows a not-found note and clears
                ' the subject.
                If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
                    Dim Text As New System.Text.StringBuilder
                    Text.Insert(0, "Invoice #" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString)
                    lblGPSOrderID.Text = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString
                    Text.Append(vbCrLf)
                    Text.Append("Vehicle:")
                    Text.Append(vbCrLf)
                    ' Vehicle fields are joined the same way as in the dispatch button: "." means
                    ' absent, and a separator follows every part except color.
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_YEAR.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_YEAR.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MAKE.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_MODEL.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_VIN.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_COLOR.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_COLOR.ToString)
                    End If

                    ' The agency line appears only when the agency name is not ".", between the
                    ' vehicle and location sections.
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_NAME.ToString <> "." Then
                        Text.Append(vbCrLf)
                        Text.Append("Agency: ")
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_NAME.ToString)
                    End If

                    Text.Append(vbCrLf)
                    Text.Append("Location: ")
                    Text.Append(vbCrLf)
                    ' Location parts are joined with ", " and copied into the pickup street and
                    ' city boxes. Here city is also followed by a separator, so a full location
                    ' ends with ", ".
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC.ToString)
                        Text.Append(", ")
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_ST_ADD.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_ST_ADD.ToString)
                        Text.Append(", ")
                        txtPickupStreet.Text = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_ST_ADD.ToString
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_CITY.ToString <> "." Then
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_CITY.ToString)
                        Text.Append(", ")
                        txtPickupCity.Text = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_CITY.ToString
                    End If
                    ' State and zip fill only the pickup boxes and fall back to StateName and
                    ' CompanyZipCode when the field is ".".
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_STATE.ToString <> "." Then
                        txtPickupState.Text = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_STATE.ToString
                    Else
                        txtPickupState.Text = StateName
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_ZIP.ToString <> "." Then
                        txtPickupZip.Text = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_LOC_ZIP.ToString
                    Else
                        txtPickupZip.Text = CompanyZipCode
                    End If

                    ' Billing name, PO number and notes are appended as optional labelled lines,
                    ' as in the dispatch button.
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).BILLING_NAME.ToString <> "." Then
                        Text.Append(vbCrLf)
                        Text.Append("Billing Name: ")
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).BILLING_NAME.ToString)
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PO_NUMBER.ToString <> "." Then
                        Text.Append(vbCrLf)
                        Text.Append("PO Number: ")
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PO_NUMBER.ToString)
                    End If
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COMMENTS.ToString <> "." Then
                        Text.Append(vbCrLf)
                        Text.Append("Notes: ")
                        Text.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COMMENTS.ToString)
                    End If
                    ' The body is replaced with the built text, and the subject becomes "Impound
                    ' #" plus the invoice number.
                    txtComments.Text = Text.ToString
                    txtSubject.Text = "Impound #" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER.ToString
                Else
                    txtComments.Text = "Invoice not found."
                    txtSubject.Text = ""
                End If
        End Select
    End Sub
End Class
