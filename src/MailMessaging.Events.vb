Option Strict Off
Option Explicit On

Partial Public Class MailMessaging
    Inherits System.Windows.Forms.Form

    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    ''' <summary>As TextMessaging: a message chosen in the history is loaded into the form.</summary>
    Private Sub mnuViewHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewHistory.Click
        ' LoadHistory is reset before the dialog opens so that only a selection made in
        ' TextMessagingHistory fills the page; Using disposes the dialog once it closes.
        LoadHistory = False
        Using MyForm As New TextMessagingHistory
            MyForm.ShowDialog(Me)
        End Using
        If LoadHistory Then
            txtComments.Text = TXTMSGBody
            txtSubject.Text = TXTMSGSubject
            txtRecipient.Text = TXTMSGRecipient
            ' Clearing the combo leaves txtRecipient as the only recipient shown.
            cboRecipient.SelectedIndex = -1
            cboRecipient.Text = ""
            ' The shared body and subject are emptied and the flag reset, so a later visit to the
            ' history does not reload an old message.
            TXTMSGBody = ""
            TXTMSGSubject = ""
            LoadHistory = False
        End If
    End Sub

    ''' <summary>Fills the page from a standard tow invoice, as the impound lookup does.</summary>
    Private Sub btnTransportInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTransportInfo.Click
        Dim InvoiceText As String = InputBox("Please Enter the Invoice Number", "Load Paging Info", "")
        ' InputBox also returns an empty string on Cancel, so both cases stop before any query.
        If InvoiceText = "" Then Exit Sub
        ' OleDb binds ? placeholders by position, so the single parameter added below fills it
        ' whatever its name.
        OleDbSelectCommand2.CommandText = "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS WHERE INVOICE_NUMBER = ?"
        OleDbSelectCommand2.Parameters.Clear()
        OleDbSelectCommand2.Parameters.AddWithValue("INVOICE_NUMBER", InvoiceText)
        Try
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DS_tbl_TRANSPORTS1.Clear()
            ' The dataset is cleared before filling so rows from an earlier lookup do not remain.
            ' A failed query is logged and the code goes on to the row check below.
            DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": TransportInfo")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        Finally
            OleDbConnection1.Close()
        End Try
        ' Only the first returned row is used. The body lists the invoice number, then "Vehicle:",
        ' then the non-empty vehicle fields joined by JoinFields.
        If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Count > 0 Then
            Dim row As DataRow = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0)
            Dim sb As New System.Text.StringBuilder
            sb.Append("Invoice #" & row("INVOICE_NUMBER").ToString & vbCrLf & "Vehicle:" & vbCrLf)
            sb.Append(JoinFields(row, "VEHICLE_YEAR", "VEHICLE_MAKE", "VEHICLE_MODEL", "VEHICLE_LICENSE_NUMBER", "VEHICLE_VIN", "VEHICLE_COLOR"))
            txtComments.Text = sb.ToString
            txtSubject.Text = "Standard Tow #" & row("INVOICE_NUMBER").ToString
        Else
            txtComments.Text = "Invoice not found."
            txtSubject.Text = ""
        End If
    End Sub

    ''' <summary>The fields that hold a value ("." is the empty placeholder), joined with ", ".</summary>
    Private Function JoinFields(ByVal row As DataRow, ByVal ParamArray Columns() As String) As String
        Dim Values As New List(Of String)
        For Each col As String In Columns
            ' Columns the table lacks, "." and empty values are skipped. Values "A", ".", "" and
            ' "B" give "A, B", and no values give an empty string.
            If row.Table.Columns.Contains(col) AndAlso row(col).ToString <> "." AndAlso row(col).ToString <> "" Then Values.Add(row(col).ToString)
        Next
        Return String.Join(", ", Values.ToArray)
    End Function

    ''' <summary>Loads the call DSPSQLCriteria into the page and its driver as recipient; sends it when TXTMSGAutoSend is set.</summary>
    Private Function AutoLoadDSP() As Boolean
        DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() & " FROM tbl_DISPATCH WHERE CALL_NUMBER = ?"
        DA_tbl_DISPATCH.SelectCommand.Parameters.Clear()
        ' A Nothing DSPSQLCriteria is sent as an empty string instead of a null parameter.
        DA_tbl_DISPATCH.SelectCommand.Parameters.AddWithValue("CALL_NUMBER", If(DSPSQLCriteria, ""))
        Try
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DS_tbl_DISPATCH1.Clear()
            DA_tbl_DISPATCH.Fill(DS_tbl_DISPATCH1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": AutoLoadDSP")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Returns False on a query error; the Finally block still closes the connection.
            Return False
        Finally
            OleDbConnection1.Close()
        End Try
        If DS_tbl_DISPATCH1.tbl_DISPATCH.Count = 0 Then Return False
        Dim row As DataRow = DS_tbl_DISPATCH1.tbl_DISPATCH(0)
        txtSubject.Text = "Dispatch #" & row("CALL_NUMBER").ToString
        txtComments.Text = "Call #" & row("CALL_NUMBER").ToString & vbCrLf & "Vehicle:" & vbCrLf &
            JoinFields(row, "VEHICLE_YEAR", "VEHICLE_MAKE", "VEHICLE_MODEL", "VEHICLE_LICENSE_NUMBER", "VEHICLE_VIN", "VEHICLE_COLOR") & vbCrLf &
            "Pickup: " & JoinFields(row, "PICKUP_LOCATION", "PICKUP_ADDRESS", "PICKUP_CITY") & vbCrLf &
            "Drop: " & JoinFields(row, "DROP_LOCATION", "DROP_ADDRESS", "DROP_CITY")
        ' The call's EMPLOYEE_CODE is matched against the employee rows already held in
        ' DS_Employee_Info1. The last match sets the recipient, and with no match txtRecipient
        ' keeps its earlier text.
        For Each emp As DataRow In DS_Employee_Info1.Tables("tbl_EMPLOYEE").Rows
            If emp("EMPLOYEE_CODE").ToString = row("EMPLOYEE_CODE").ToString Then txtRecipient.Text = emp("EMPLOYEE_TEXT_NUMBER").ToString
        Next
        ' The page is sent only when TXTMSGAutoSend is set and a recipient is present, and the
        ' result is then SendPage's; otherwise the function returns False.
        If TXTMSGAutoSend And txtRecipient.Text <> "" Then Return SendPage()
        Return False
    End Function

    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Third-party paging is refused first, then all three fields must be non-empty. A failed
        ' SendPage shows nothing here, because its errors have already been logged.
        If rad3rdPartyPaging.Checked Then
            ProcessingPause = True
            MsgBox("Service no longer available")
            ProcessingPause = False
        ElseIf txtComments.Text = "" Or txtRecipient.Text = "" Or txtSubject.Text = "" Then
            ProcessingPause = True
            MsgBox("Please enter a message, a recipient and a subject.", MsgBoxStyle.OkOnly, "Message Incomplete")
            ProcessingPause = False
        ElseIf SendPage() Then
            ProcessingPause = True
            MsgBox("Message was successfully routed through the communication server!", MsgBoxStyle.OkOnly, "Text Messaging Success")
            ProcessingPause = False
        End If
    End Sub

    ''' <summary>Relays the page through the services (SendLegacySMTP) and records it in tbl_TXTMSGS with the result code.</summary>
    Private Function SendPage() As Boolean
        ' ReturnCode stays -1 if the service call throws, and the page is still recorded with that
        ' code.
        Dim ReturnCode As Integer = -1
        Try
            Dim AzureLoader As New TowAdminGlobal_NoObfuscate.AzureServices
            ReturnCode = AzureLoader.SendLegacySMTP(txtRecipient.Text, txtSubject.Text, txtComments.Text)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Send")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
        Try
            Dim Body As String = txtComments.Text
            ' The body is stored in two 250-character columns. A 600-character body stores
            ' characters 1 to 250 and 251 to 500 and drops the last 100; a body of 250 characters
            ' or fewer stores "." in the second column. Recipient and subject are cut to 50
            ' characters.
            DS_TXTMSG1.tbl_TXTMSGS.Addtbl_TXTMSGSRow(Microsoft.VisualBasic.Left(Body, 250), If(Body.Length > 250, Mid(Body, 251, 250), "."), Now, Microsoft.VisualBasic.Left(txtRecipient.Text, 50), ReturnCode, Microsoft.VisualBasic.Left(txtSubject.Text, 50))
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            OleDbDataAdapter8.Update(DS_TXTMSG1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Save")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        Finally
            OleDbConnection1.Close()
        End Try
        ' Success means the service returned exactly 1; any other code, including -1, gives False.
        Return ReturnCode = 1
    End Function

End Class
