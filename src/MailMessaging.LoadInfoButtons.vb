' Sets up a message-composing form and fills its subject and body from stored records. On load, it
' restores text carried over in shared variables when LoadHistory is set, fills the employee data
' set and binds the lists, limits sending by security rights, and may hand off to AutoLoadDSP. Two
' buttons each ask for a call or invoice number, run a one-parameter query into a typed data set,
' and build a multi-line summary of the first matching row into the body and subject. Each
' database step opens the shared OleDbConnection1 and closes it in Finally. Failures go through
' AppendSB and LogGSB and a message box shown while ProcessingPause and SplashPause are raised.
Partial Public Class MailMessaging
    Inherits System.Windows.Forms.Form

    Private Sub TRNComments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True for the whole setup and is lowered just before any auto-load
        ' runs. Errors in the data step are caught, so the reset is still reached.
        SubFormLoading = True

        ' The connection string is rebuilt from the global settings on every load, including
        ' gvUseArchive, so the form uses whichever database is selected at the time it opens.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)

        ' LoadHistory is a one-shot hand-off. Body, subject and recipient text are copied in, then
        ' the body and subject holders and the flag are cleared so the next open starts empty.
        ' TXTMSGRecipient is not cleared.
        If LoadHistory Then
            txtComments.Text = TXTMSGBody
            txtSubject.Text = TXTMSGSubject
            txtRecipient.Text = TXTMSGRecipient
            cboRecipient.SelectedIndex = -1
            cboRecipient.Text = ""
            TXTMSGBody = ""
            TXTMSGSubject = ""
            LoadHistory = False
        End If
        ' The character count reflects whatever body text is present at load, which is zero unless
        ' history was restored.
        lblCount.Text = txtComments.TextLength.ToString
        radTALVETIAPaging.Checked = True
        Try
            OleDbConnection1.Open()
            DS_Employee_Info1.Clear()
            ' The employee data set is emptied before the fill so that repeated loads do not
            ' append duplicate rows. BindLists then runs while the connection is still open.
            OleDbDataAdapter7.Fill(DS_Employee_Info1)
            BindLists(Me)
        Catch ex As Exception
            ' After the error is reported, execution continues. The form still opens, with
            ' whatever employee rows were loaded before the failure.
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try

        ' Moving to the first row, then the last, then back to the first leaves the employee
        ' binding on its first row.
        BindingContext(DS_Employee_Info1, "tbl_EMPLOYEE").Position = 0
        BindingContext(DS_Employee_Info1, "tbl_EMPLOYEE").Position = BindingContext(DS_Employee_Info1, "tbl_EMPLOYEE").Count - 1
        BindingContext(DS_Employee_Info1, "tbl_EMPLOYEE").Position = 0

        ' When security is active, Send stays enabled only if the user has at least one of the
        ' dispatch, impound or transport edit rights. When security is off, the button is left as
        ' it is.
        If Security_Activate Then
            If Security_Dispatch_Edit Or Security_Impound_Edit Or Security_Transport_Edit Then
            Else
                btnSend.Enabled = False
            End If
        End If

        ' The recipient selection is cleared again after the lists are bound, so no recipient
        ' starts out chosen.
        cboRecipient.SelectedIndex = -1

        SubFormLoading = False

        ' Only "DSP" does anything here. If AutoLoadDSP returns True, the form closes from inside
        ' its own Load handler. "IMP", "TRN" and any other value fall through with no action.
        If TXTMSGAutoLoad Then
            Select Case TXTMSGAutoLoadType
                Case "IMP"
                Case "TRN"
                Case "DSP"
                    If AutoLoadDSP() Then
                        Me.Close()
                    End If
                Case Else
            End Select
        Else
            ' Selecting the whole body means the first keystroke replaces any restored text.
            txtComments.SelectAll()
        End If


    End Sub

    Private Sub btnDispatchInfo_Click(sender As Object, e As EventArgs) Handles btnDispatchInfo.Click
        ' InputBox returns an empty string both on Cancel and on blank input, so either case
        ' leaves the form untouched.
        Dim COMMENTSText As String = InputBox("Please Enter the Call Number", "Load Paging Info", "")
        If COMMENTSText = "" Then Exit Sub

        ' The ? placeholder is positional in OleDb. The single parameter added below fills it, and
        ' the old parameters are cleared first so repeated clicks do not stack them.
        DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE CALL_NUMBER = ?"
        DA_tbl_DISPATCH.SelectCommand.Parameters.Clear()
        DA_tbl_DISPATCH.SelectCommand.Parameters.AddWithValue("CALL_NUMBER", COMMENTSText)

        Try
            ' The connection is opened only if it is closed, and the Finally block closes it
            ' again, so it is never left open between clicks.
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DS_tbl_DISPATCH1.Clear()
            DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": DispatchInfo")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try

        ' Only row 0 is used, even if the call number matches several rows.
        If BindingContext(DS_tbl_DISPATCH1, "tbl_DISPATCH").Count > 0 Then
            Dim sb1 As New System.Text.StringBuilder
            sb1.Insert(0, "Call #" & DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).CALL_NUMBER.ToString)
            sb1.Append(vbCrLf)
            sb1.Append("Vehicle:")
            sb1.Append(vbCrLf)
            ' A field equal to "." counts as blank and is skipped together with its separator. For
            ' example, year 2015, make Ford, model ".", plate ABC, VIN "." and colour Red give the
            ' line "2015, Ford, ABC, Red".
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_YEAR.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_YEAR.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_MAKE.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_MAKE.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_MODEL.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_MODEL.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_LICENSE_NUMBER.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_LICENSE_NUMBER.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_VIN.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_VIN.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_COLOR.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).VEHICLE_COLOR.ToString)
            End If
            ' Each section header sits on its own line, followed by its comma-joined values on the
            ' next.
            sb1.Append(vbCrLf)
            sb1.Append("Contact:")
            sb1.Append(vbCrLf)
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).CONTACT_NAME.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).CONTACT_NAME.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).CONTACT_PHONE.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).CONTACT_PHONE.ToString)
            End If
            sb1.Append(vbCrLf)
            sb1.Append("Pickup:")
            sb1.Append(vbCrLf)
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).PICKUP_LOCATION.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).PICKUP_LOCATION.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).PICKUP_ADDRESS.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).PICKUP_ADDRESS.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).PICKUP_CITY.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).PICKUP_CITY.ToString)
            End If
            sb1.Append(vbCrLf)
            sb1.Append("Drop:")
            sb1.Append(vbCrLf)
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).DROP_LOCATION.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).DROP_LOCATION.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).DROP_ADDRESS.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).DROP_ADDRESS.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).DROP_CITY.ToString = "." Then
            Else
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).DROP_CITY.ToString)
            End If

            ' Billing name, PO number and notes have no section header. Each adds its own line
            ' break and label, so a blank field adds no empty line.
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).BILLING_NAME.ToString = "." Then
            Else
                sb1.Append(vbCrLf)
                sb1.Append("Billing Name: ")
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).BILLING_NAME.ToString)
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).PO_NUMBER.ToString = "." Then
            Else
                sb1.Append(vbCrLf)
                sb1.Append("PO Number: ")
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).PO_NUMBER.ToString)
            End If
            If DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).COMMENTS.ToString = "." Then
            Else
                sb1.Append(vbCrLf)
                sb1.Append("Notes: ")
                sb1.Append(DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).COMMENTS.ToString)
            End If

            ' The whole body is replaced, which discards anything the user had already typed. The
            ' subject takes the call number from the same row.
            txtComments.Text = sb1.ToString
            txtSubject.Text = "Dispatch #" & DS_tbl_DISPATCH1.tbl_DISPATCH.Item(0).CALL_NUMBER.ToString
        Else
            ' The not-found message also overwrites the body, and the subject is emptied.
            txtComments.Text = "Dispatch not found."
            txtSubject.Text = ""
        End If

    End Sub

    Private Sub btnImpoundInfo_Click(sender As Object, e As EventArgs) Handles btnImpoundInfo.Click
        Dim COMMENTSText As String = InputBox("Please Enter the Invoice Number", "Load Paging Info", "")
        If COMMENTSText = "" Then Exit Sub

        ' This builds the same one-parameter lookup as the dispatch button, keyed on
        ' INVOICE_NUMBER, with the old parameters cleared first.
        OleDbSelectCommand1.CommandText = "SELECT " & FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand1.Parameters.Clear()
        OleDbSelectCommand1.Parameters.AddWithValue("INVOICE_NUMBER", COMMENTSText)

        Try
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DS_tbl_IMPOUNDS1.Clear()
            DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": ImpoundInfo")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try

        If BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
            Dim sb1 As New System.Text.StringBuilder
            ' The summary reads only row 0 and uses the same "." convention to skip blank fields.
            sb1.Insert(0, "Invoice #" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).INVOICE_NUMBER.ToString)
            sb1.Append(vbCrLf)
            sb1.Append("Vehicle:")
            sb1.Append(vbCrLf)
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_YEAR.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_YEAR.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_MAKE.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_MAKE.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_MODEL.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_MODEL.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_LICENSE_NUMBER.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_LICENSE_NUMBER.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_VIN.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_VIN.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_COLOR.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).VEHICLE_COLOR.ToString)
            End If
            ' The agency is placed on its own labelled line straight after the vehicle values, and
            ' only when it is present.
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).AGENCY_NAME.ToString = "." Then
            Else
                sb1.Append(vbCrLf)
                sb1.Append("Agency: ")
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).AGENCY_NAME.ToString)
            End If
            ' The Location header is always written, even when all three location fields are ".".
            sb1.Append(vbCrLf)
            sb1.Append("Location: ")
            sb1.Append(vbCrLf)
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).IMPOUND_LOC.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).IMPOUND_LOC.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).IMPOUND_LOC_ST_ADD.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).IMPOUND_LOC_ST_ADD.ToString)
                sb1.Append(", ")
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).IMPOUND_LOC_CITY.ToString = "." Then
            Else
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).IMPOUND_LOC_CITY.ToString)
                sb1.Append(", ")
            End If
            ' As in the dispatch summary, billing name, PO number and notes each appear on their
            ' own labelled line only when they are not ".".
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).BILLING_NAME.ToString = "." Then
            Else
                sb1.Append(vbCrLf)
                sb1.Append("Billing Name: ")
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).BILLING_NAME.ToString)
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).PO_NUMBER.ToString = "." Then
            Else
                sb1.Append(vbCrLf)
                sb1.Append("PO Number: ")
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).PO_NUMBER.ToString)
            End If
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).COMMENTS.ToString = "." Then
            Else
                sb1.Append(vbCrLf)
                sb1.Append("Notes: ")
                sb1.Append(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).COMMENTS.ToString)
            End If

            ' The body is replaced outright. The subject uses the "Impound #" prefix with the
            ' invoice number from the same row.
            txtComments.Text = sb1.ToString
            txtSubject.Text = "Impound #" & DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Item(0).INVOICE_NUMBER.ToString
        Else
            txtComments.Text = "Invoice not found."
            txtSubject.Text = ""
        End If
    End Sub
End Class
