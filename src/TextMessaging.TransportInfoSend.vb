' Looks up one transport record by invoice number and turns its fields into a text message and
' into address boxes on the form, then sends that message now or saves it for a later time. The
' load handler fills txtComments, txtSubject and lblGPSOrderID. The send handler checks those
' boxes, calls SendMessage, and on success opens a status update for the loaded invoice.
' SendMessage either stores a delayed message or checks connectivity, sends through AzureServices
' and records the outcome with SaveMessage. Shared flags such as ProcessingPause, SplashPause,
' WorkingBit and XProcessCount are raised around modal boxes and long work and must be lowered
' again on each path.
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Partial Public Class TextMessaging
    Inherits System.Windows.Forms.Form

    Private Sub btnTransportInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransportInfo.Click
        ' InputBox returns an empty string both when the user cancels and when nothing is typed,
        ' so both cases leave the form untouched.
        Dim ItemToLoad As String = InputBox("Please Enter the Invoice Number", "Load Paging Info", "")
        If ItemToLoad = "" Then
            Exit Sub
        Else
            'Start loading info
            gbxGPS.Enabled = False

            ' The invoice number is passed as a positional OleDb parameter rather than pasted into
            ' the SQL text, so quotes typed by the user cannot change the query.
            OleDbSelectCommand2.CommandText =
                "SELECT " & FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS" & " WHERE INVOICE_NUMBER = ?"
            ' The command object is reused on every click, so earlier parameters are cleared
            ' first; without this the parameter count would grow and no longer match the single
            ' placeholder.
            OleDbSelectCommand2.Parameters.Clear()
            OleDbSelectCommand2.Parameters.AddWithValue("INVOICE_NUMBER", ItemToLoad)

            Try
                If OleDbConnection1.State = ConnectionState.Closed Then
                    OleDbConnection1.Open()
                End If
                ' Clearing the dataset before the fill means the row count checked below reflects
                ' this invoice alone, not rows left from an earlier lookup.
                DS_tbl_TRANSPORTS1.Clear()
                DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
            Catch ex As Exception
                ' On a load error the details are logged and shown, and the code still falls
                ' through to the row check, which then reports the invoice as not found when
                ' nothing was loaded.
                AppendSB(Me.Name.ToString & ": TransportInfo")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB() 'Write to the log.
                ' Each modal box in this class is wrapped by raising and then lowering these
                ' flags; a new message box should keep the same pairing.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString() & " Error")
                SplashPause = False
                ProcessingPause = False
            Finally
                ' The connection is closed on every path, even if it was already open before this
                ' handler ran.
                OleDbConnection1.Close()
            End Try

            ' Only the first matching row is used; extra rows for the same invoice are ignored.
            If Me.BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count > 0 Then
                Dim MessageString As New System.Text.StringBuilder
                ' A value of "." is treated as empty throughout this block: that part is left out
                ' of the message and, where a text box is fed, the box keeps its previous
                ' contents.
                MessageString.Insert(0, "Invoice #" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).INVOICE_NUMBER.ToString)
                lblGPSOrderID.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).INVOICE_NUMBER.ToString
                MessageString.Append(vbCrLf)
                MessageString.Append("Vehicle:")
                MessageString.Append(vbCrLf)
                'Vehicle info
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_YEAR.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_YEAR.ToString)
                    MessageString.Append(", ")
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_MAKE.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_MAKE.ToString)
                    MessageString.Append(", ")
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_MODEL.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_MODEL.ToString)
                    MessageString.Append(", ")
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_LICENSE_NUMBER.ToString)
                    MessageString.Append(", ")
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_VIN.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_VIN.ToString)
                    MessageString.Append(", ")
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_COLOR.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).VEHICLE_COLOR.ToString)
                End If
                MessageString.Append(vbCrLf)
                MessageString.Append("Contact:")
                MessageString.Append(vbCrLf)
                'Contact info
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CONTACT_NAME.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CONTACT_NAME.ToString)
                    MessageString.Append(", ")
                    txtContactName.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CONTACT_NAME.ToString
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CONTACT_PHONE.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CONTACT_PHONE.ToString)
                    txtContactPhone.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CONTACT_PHONE.ToString
                End If
                MessageString.Append(vbCrLf)
                MessageString.Append("Pickup:")
                MessageString.Append(vbCrLf)
                'Pickup info
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_LOCATION.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_LOCATION.ToString)
                    MessageString.Append(", ")
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_ADDRESS.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_ADDRESS.ToString)
                    MessageString.Append(", ")
                    txtPickupStreet.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_ADDRESS.ToString
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_CITY.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_CITY.ToString)
                    txtPickupCity.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_CITY.ToString
                End If
                ' State and zip are not added to the message. They only fill the pickup boxes,
                ' falling back to StateName and CompanyZipCode when the stored value is ".".
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_STATE.ToString <> "." Then
                    txtPickupState.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_STATE.ToString
                Else
                    txtPickupState.Text = StateName
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_ZIP.ToString <> "." Then
                    txtPickupZip.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_ZIP.ToString
                Else
                    txtPickupZip.Text = CompanyZipCode
                End If
                MessageString.Append(vbCrLf)
                MessageString.Append("Drop:")
                MessageString.Append(vbCrLf)
                'Drop info
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_LOCATION.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_LOCATION.ToString)
                    MessageString.Append(", ")
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_ADDRESS.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_ADDRESS.ToString)
                    MessageString.Append(", ")
                    txtDropStreet.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_ADDRESS.ToString
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_CITY.ToString <> "." Then
                    MessageString.Append(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_CITY.ToString)
                    txtDropCity.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_CITY.ToString
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_STATE.ToString <> "." Then
                    txtDropState.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_STATE.ToString
                Else
                    txtDropState.Text = StateName
                End If
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_ZIP.ToString <> "." Then
                    txtDropZip.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_ZIP.ToString
                Else
                    txtDropZip.Text = CompanyZipCode
                End If
                'Businesss Client
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).BILLING_NAME.ToString <> "." Then
                    MessageString.Append(vbCrLf)
                    MessageString.Append("Billing Name: " & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).BILLING_NAME.ToString)
                End If
                'Police Case
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PO_NUMBER.ToString <> "." Then
                    MessageString.Append(vbCrLf)
                    MessageString.Append("PO Number: " & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PO_NUMBER.ToString)
                End If
                'Comments
                If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMMENTS.ToString <> "." Then
                    MessageString.Append(vbCrLf)
                    MessageString.Append("Notes: " & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMMENTS.ToString)
                End If
                txtComments.Text = MessageString.ToString
                ' This subject is what allows btnSendTxt to proceed; the not-found branch clears
                ' it so a send is refused until a subject is typed.
                txtSubject.Text = "Tow #" & DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).INVOICE_NUMBER.ToString
            Else
                txtComments.Text = "Invoice not found."
                txtSubject.Text = ""
            End If
        End If
    End Sub

    Private Sub btnSendTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendTxt.Click
        Try
            ' The checks run in order message, recipient, subject, and only the first missing item
            ' is reported.
            If txtComments.Text.Length > 0 Then
                If txtRecipient.Text.Length > 0 Then
                    If txtSubject.Text.Length > 0 Then
                        ' SendMessage receives the recipient and subject from these boxes, and on
                        ' False nothing more happens here, since SendMessage has already shown any
                        ' notice.
                        If SendMessage(False, txtRecipient.Text, txtSubject.Text) Then
                            'set as dispatched
                            If lblGPSOrderID.Text <> "" Then
                                ' The three shared values must be set before the dialog opens
                                ' because the dialog is given no arguments; Using disposes it once
                                ' it closes.
                                DSPSQLCriteria = lblGPSOrderID.Text
                                DSPSQLNewValue = "DISPATCHED"
                                DSPSQLField = "CURRENT_STATUS"
                                Using DSPAutoUpdate As New DSPAutoUpdate
                                    DSPAutoUpdate.ShowDialog(Me)
                                End Using
                            End If
                        End If
                    Else
                        ProcessingPause = True
                        MsgBox("Please enter a valid subject.", MsgBoxStyle.OkOnly, "Subject Missing")
                        ProcessingPause = False
                    End If
                Else
                    ProcessingPause = True
                    MsgBox("Please enter a valid recipient.", MsgBoxStyle.OkOnly, "Recipient Missing")
                    ProcessingPause = False
                End If
            Else
                ProcessingPause = True
                MsgBox("Please enter a valid message.", MsgBoxStyle.OkOnly, "Message Content Missing")
                ProcessingPause = False
            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Send Text")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB() 'Write to the log.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString() & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    Private Sub btnSendGPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendGPS.Click
        ' The button only shows a notice, with the pause flag raised around it as elsewhere.
        ProcessingPause = True
        MsgBox("Service no longer available")
        ProcessingPause = False
    End Sub

    Private Function SendMessage(SuppressNotification As Boolean, parRecipient As String, parSubject As String) As Boolean
        ' XProcessCount counts nested runs. Only the outermost call, where the count becomes 1,
        ' resets the splash progress and starts the progress timer.
        WorkingBit = True
        XProcessCount += 1
        Dim RunningRoutine As New ClassXProcessing(10)
        If XProcessCount > 1 Then
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            'Auto timer to show progress
            RunningRoutine.Start()
        End If
        ' The function has a single exit at the end so every normal path reaches the decrement of
        ' XProcessCount; an early Return would leave the count and WorkingBit raised.
        Dim ReturnBool As Boolean
        Dim tmpString As String

        If radSendLater.Checked = True Then
            'Save to Azure as Pending
            If dtpSendDateTime.Value <= DateAdd(DateInterval.Minute, 2, Now) Then
                'Less than 2 minutes into the future not allowed.
                If Not SuppressNotification Then
                    ProcessingPause = True
                    MsgBox("Please set a send time that is at least 2 minutes into the future.", MsgBoxStyle.OkOnly, "Invalid Send Time")
                    ProcessingPause = False
                End If
                ReturnBool = False
            Else
                ' Periods are removed before spaces become periods, so the new periods survive.
                ' For example "Main St Towing Co." becomes "Main.St.Towing.Co".
                Dim COMessage As New System.Text.StringBuilder
                COMessage.Insert(0, CompanyName1)
                COMessage.Replace(".", "")
                COMessage.Replace(" ", ".")

                ' A delayed message is stored with the fixed code 2 and the picked send time
                ' instead of a send result.
                ReturnBool = SaveMessage(COMessage, 2, dtpSendDateTime.Value, parRecipient, parSubject)
                ProcessingPause = True
                If ReturnBool Then
                    MsgBox("Message Saved!", MsgBoxStyle.OkOnly, "Delayed TXTMSG")
                End If
                ProcessingPause = False
                ' The send-later option is unchecked after any save attempt, successful or not, so
                ' the next send goes out at once unless it is set again.
                radSendLater.Checked = False
            End If
        Else
            'Check for internet connection.
            AppendSB("Checking Internet Connection...")
            Dim AzureLoader As New TowAdminGlobal_NoObfuscate.AzureServices
            Try
                ' An empty portal string counts as no connection, while an exception leads to the
                ' prompt below, or to False when notices are suppressed.
                tmpString = AzureLoader.GetPortal()
                If tmpString = "" Then
                    ReturnBool = False
                Else
                    ReturnBool = True
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Send (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB() 'Write to the log.
                'Best guess
                If Not SuppressNotification Then
                    ProcessingPause = True
                    If MsgBox("The Internet connection could not be verified, do you wish to proceed anyway?", MsgBoxStyle.YesNo, "Internet Connection not Detected") = MsgBoxResult.Yes Then
                        ReturnBool = True
                    Else
                        ReturnBool = False
                    End If
                    ProcessingPause = False
                Else
                    ReturnBool = False
                End If
            End Try

            ' The company name is transformed the same way as in the delayed branch before being
            ' passed to SaveMessage.
            Dim COMessage As New System.Text.StringBuilder
            COMessage.Insert(0, CompanyName1)
            COMessage.Replace(".", "")
            COMessage.Replace(" ", ".")

            If ReturnBool Then
                'Send Now
                SplashProgress = 60
                AppendSB("Connecting to the Communication Server...")
                Dim ReturnCode As Integer
                Dim ThisEncoder As New System.Text.UTF8Encoding
                Try
                    ' The send reads recipient, subject and body straight from the text boxes,
                    ' while the save below records parRecipient and parSubject.
                    ReturnCode = AzureLoader.SendLegacySMTP(txtRecipient.Text, txtSubject.Text, txtComments.Text)
                Catch ex As Exception
                    ReturnBool = False
                    AppendSB(Me.Name.ToString & ": Send (2)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB() 'Write to the log.
                    ' An exception gives the code -1, so the save records a failure and the checks
                    ' below treat the message as not sent.
                    ReturnCode = -1
                End Try
                ' The save result replaces ReturnBool. A return code of 1 then forces True and any
                ' other code gives False, with a notice when notices are shown.
                ReturnBool = SaveMessage(COMessage, ReturnCode, FormatDateTime(Now, DateFormat.GeneralDate), parRecipient, parSubject)
                If Not SuppressNotification Then
                    ProcessingPause = True
                    ' Only a return code of exactly 1 counts as sent; every other value, including
                    ' -1 from a thrown error, is reported as a failure.
                    If ReturnCode = 1 Then
                        MsgBox("Message was successfully routed through the communication server!", MsgBoxStyle.OkOnly, "Text Messaging Success")
                        ReturnBool = True
                    Else
                        MsgBox("The message could not be sent through the communication server.", MsgBoxStyle.OkOnly, "Text Messaging Failed")
                        ReturnBool = False
                    End If
                    ProcessingPause = False
                Else
                    If ReturnCode = 1 Then
                        ReturnBool = True
                    Else
                        ReturnBool = False
                    End If
                End If
            Else
                ' When the connection check fails, the message is still recorded with code -1, and
                ' its save result is discarded so ReturnBool stays False.
                SaveMessage(COMessage, -1, FormatDateTime(Now, DateFormat.GeneralDate), parRecipient, parSubject)
            End If
        End If
        ' Every call sets the progress to 99, nested calls included, before the counter is
        ' decremented.
        SplashProgress = 99
        AppendSB("End Send Text Message")
        LogGSB()
        XProcessCount -= 1
        ' Only the outermost call clears WorkingBit and drops the timer reference, so a nested
        ' call that finishes early leaves the outer run marked as working.
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            RunningRoutine = Nothing
            GC.Collect()
        End If
        Return ReturnBool
    End Function

End Class
