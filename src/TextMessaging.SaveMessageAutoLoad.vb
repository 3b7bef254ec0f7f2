' Saves outgoing text messages to tbl_TXTMSGS, fills the compose form from one dispatch record,
' and handles the form's small menu and field events. AutoLoadDSP reads a tbl_DISPATCH row by
' DSPSQLCriteria and writes a readable body, a subject and the driver's text number into the form.
' When TXTMSGAutoSend is set it then passes those values to SendMessage. SaveMessage branches on
' TXTMSGAutoLoadType: it changes the status of the existing row TXTMSGID, saves nothing, or
' inserts a new row whose text is split into two 250-character bodies. Every database step opens
' the shared OleDbConnection1 only if it is closed and closes it in a Finally block. The flags
' ProcessingPause, SplashPause, SubFormLoading and LoadHistory are shared with other code and are
' raised or reset around dialogs and loading.
#Region "Imports"

Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data.Common
Imports System.Text
Imports Telerik.WinControls.UI
Imports Telerik.WinControls.Enumerations
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.Mail
Imports System.Security

#End Region

Partial Public Class TextMessaging
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns False only when an error reaches the outer Catch. Inner failures are logged as Save
    ''' (0) or Save (1) and rethrown, so they are logged a second time as Save (2) and shown in a
    ''' message box. MySB is used as a scratch buffer, and in the default branch the caller's
    ''' builder is emptied.
    ''' </summary>
    Private Function SaveMessage(ByRef MySB As StringBuilder, ByRef parTextResults As Integer, _
                                 ByVal parSendDate As DateTime, ByVal parRecipient As String, _
                                 ByVal parSubject As String) As Boolean

        Dim Success As Boolean = True

        Try
            ' DELAYEDTXT changes an existing row, SECURITYTXT writes nothing and returns True, and
            ' any other value inserts a new message row.
            Select Case TXTMSGAutoLoadType
                Case "DELAYEDTXT"
                    ' A parTextResults of 1 sets the stored row's status straight to 1 with one
                    ' SQL statement. Any other value goes through the dataset path below, which
                    ' lowers the status instead.
                    If parTextResults = 1 Then
                        Try
                            ' The adapter's UpdateCommand text is replaced on each call and run
                            ' directly rather than through Update.
                            DA_tbl_TXTMSGS.UpdateCommand.CommandText = "UPDATE tbl_TXTMSGS SET tbl_TXTMSGS.TXTMSG_STATUS = 1 WHERE ((tbl_TXTMSGS.TXTMSG_ID) = " & TXTMSGID & ")"
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                Me.OleDbConnection1.Open()
                            End If
                            Me.DA_tbl_TXTMSGS.UpdateCommand.ExecuteNonQuery()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save (0)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            ' The connection is closed here even if it was already open when the
                            ' method was entered.
                            Me.OleDbConnection1.Close()
                        End Try
                    Else
                        ' All three branches build the same query, so SQL_DatabaseType does not
                        ' change what is read.
                        Select Case SQL_DatabaseType
                            Case "MDE"
                                Me.DA_tbl_TXTMSGS.SelectCommand.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXTMSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS WHERE (TXTMSG_ID = " & TXTMSGID & ")"
                            Case "SQL"
                                Me.DA_tbl_TXTMSGS.SelectCommand.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXTMSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS WHERE (TXTMSG_ID = " & TXTMSGID & ")"
                            Case Else
                                Me.DA_tbl_TXTMSGS.SelectCommand.CommandText = "SELECT TXTMSG_BODY1, TXTMSG_BODY2, TXTMSG_DATE, TXTMSG_ID, TXTMSG_RECIPIENT, TXTMSG_STATUS, TXTMSG_SUBJECT FROM tbl_TXTMSGS WHERE (TXTMSG_ID = " & TXTMSGID & ")"
                        End Select

                        ' Clearing first leaves only the fetched row in the dataset, so index 0
                        ' below is the row for TXTMSGID.
                        Me.DS_TXTMSG1.Clear()

                        Try
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                Me.OleDbConnection1.Open()
                            End If
                            Me.DA_tbl_TXTMSGS.Fill(Me.DS_TXTMSG1)
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try

                        Dim tmpPointer As Integer = 0

                        ' If TXTMSGID matches no row, nothing is changed and the method still
                        ' returns True.
                        If Me.BindingContext(Me.DS_TXTMSG1, "tbl_TXTMSGS").Count > 0 Then

                            ' A status above 2 drops by one, and 2 or below becomes -1. For
                            ' example, status 4 becomes 3, then 2, then -1 on three successive
                            ' calls where parTextResults is not 1. A status of 1, 0 or -1 goes to
                            ' -1 at once.
                            If Me.DS_TXTMSG1.tbl_TXTMSGS(tmpPointer).TXTMSG_STATUS > 2 Then
                                Me.DS_TXTMSG1.tbl_TXTMSGS(tmpPointer).TXTMSG_STATUS -= 1
                            ElseIf Me.DS_TXTMSG1.tbl_TXTMSGS(tmpPointer).TXTMSG_STATUS <= 2.0 Then
                                Me.DS_TXTMSG1.tbl_TXTMSGS(tmpPointer).TXTMSG_STATUS = -1
                            End If

                            ' Commits any pending bound edit so the status change shows up in
                            ' GetChanges.
                            Me.BindingContext(Me.DS_TXTMSG1, "tbl_TXTMSGS").EndCurrentEdit()

                            Dim tmpTXTMSG As New DS_TXTMSG

                            ' GetChanges returns Nothing when no row changed, which replaces the
                            ' empty instance created above and skips the save.
                            tmpTXTMSG = Me.DS_TXTMSG1.GetChanges

                            If Not tmpTXTMSG Is Nothing Then
                                Try
                                    If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                        Me.OleDbConnection1.Open()
                                    End If
                                    ' Update writes the changed copy. Merge brings back any values
                                    ' the adapter set on it, and AcceptChanges marks the rows
                                    ' unchanged so a later GetChanges does not send them again.
                                    Me.DA_tbl_TXTMSGS.Update(tmpTXTMSG)
                                    Me.DS_TXTMSG1.Merge(tmpTXTMSG)
                                    Me.DS_TXTMSG1.AcceptChanges()
                                Catch ex As Exception
                                    AppendSB(Me.Name.ToString & ": Save (1)")
                                    AppendSB("Message: " & ex.Message)
                                    AppendSB("Stack: " & ex.StackTrace)
                                    LogGSB()
                                    Throw ex
                                Finally
                                    Me.OleDbConnection1.Close()
                                End Try
                            End If
                        End If
                    End If
                Case "SECURITYTXT"
                Case Else
                    ' The caller's builder is emptied here and reused only to build the two body
                    ' strings.
                    MySB.Remove(0, MySB.Length)

                    Dim tmpBody1 As String
                    Dim tmpBody2 As String

                    ' Text is stored in two columns of up to 250 characters each. With 620
                    ' characters, body 1 is characters 0–249, body 2 is 250–499, and the last 120
                    ' are not saved. With 400 characters, body 1 gets 250 and body 2 gets 150.
                    If Me.txtComments.TextLength > 250 Then
                        'used text from both self edited and history
                        If Me.txtComments.TextLength > 500 Then
                            'use maximum of 500 characters
                            MySB.Insert(0, Me.txtComments.Text.Substring(0, 250))
                            tmpBody1 = MySB.ToString
                            MySB.Remove(0, MySB.Length)
                            MySB.Insert(0, Me.txtComments.Text.Substring(250, 250))
                            tmpBody2 = MySB.ToString
                            MySB.Remove(0, MySB.Length)
                        Else
                            'txt message is longer than 250 characters but shorter than 500
                            MySB.Insert(0, Me.txtComments.Text.Substring(0, 250))
                            tmpBody1 = MySB.ToString
                            MySB.Remove(0, MySB.Length)
                            ' The length here is TextLength - 250, which is between 1 and 250 in
                            ' this branch.
                            MySB.Insert(0, Me.txtComments.Text.Substring(250, Me.txtComments.TextLength - 250))
                            tmpBody2 = MySB.ToString
                            MySB.Remove(0, MySB.Length)
                        End If
                    Else
                        tmpBody1 = Me.txtComments.Text
                        ' A short message leaves body 2 as ".", the same marker the dispatch code
                        ' treats as an empty field.
                        tmpBody2 = "."
                    End If

                    ' Rows from earlier fills may still be in DS_TXTMSG1. After AcceptChanges they
                    ' are unchanged, so only this added row goes to GetChanges.
                    Me.DS_TXTMSG1.tbl_TXTMSGS.Addtbl_TXTMSGSRow(tmpBody1, tmpBody2, parSendDate, parRecipient, parTextResults, parSubject)

                    Me.BindingContext(Me.DS_TXTMSG1, "tbl_TXTMSGS").EndCurrentEdit()

                    Dim tmpTXTMSG1 As New DS_TXTMSG

                    tmpTXTMSG1 = Me.DS_TXTMSG1.GetChanges

                    If Not tmpTXTMSG1 Is Nothing Then
                        Try
                            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                                Me.OleDbConnection1.Open()
                            End If
                            Me.DA_tbl_TXTMSGS.Update(tmpTXTMSG1)
                            Me.DS_TXTMSG1.Merge(tmpTXTMSG1)
                            Me.DS_TXTMSG1.AcceptChanges()
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": Save (1)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            Throw ex
                        Finally
                            Me.OleDbConnection1.Close()
                        End Try
                    End If
            End Select

        Catch ex As Exception
            ' Any error from the branches above ends here, including the rethrown inner ones. The
            ' method returns False rather than passing the exception on.
            Success = False
            AppendSB(Me.Name.ToString & ": Save (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal error box is open and are lowered
            ' again after it closes.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been " & "detected: " & _
                   vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        Return Success

    End Function

    ''' <summary>
    ''' Returns True only when the call is found, TXTMSGAutoSend is set, a recipient is present and
    ''' SendMessage succeeds. On the not-found path nothing is assigned, so the function returns the
    ''' default False.
    ''' </summary>
    Private Function AutoLoadDSP() As Boolean

        Dim Success As Boolean

        'Handle auto load dispatching

        Me.DA_tbl_DISPATCH.SelectCommand.CommandText = "SELECT " & FieldList_tbl_DISPATCH() _
        & " FROM tbl_DISPATCH WHERE CALL_NUMBER = '" & Replace(DSPSQLCriteria, "'", "''") & "'"
        ' The query built above doubles single quotes in DSPSQLCriteria, so a call number
        ' containing an apostrophe stays inside the string literal.
        Try
            If Me.OleDbConnection1.State = ConnectionState.Closed Then
                Me.OleDbConnection1.Open()
            End If
            ' Clearing before Fill keeps the fetched call at index 0.
            Me.DS_tbl_DISPATCH1.Clear()
            Me.DA_tbl_DISPATCH.Fill(Me.DS_tbl_DISPATCH1)
        Catch ex As Exception
            ' A load failure is shown to the user, but execution goes on. The empty dataset then
            ' leads to the not-found branch.
            AppendSB(Me.Name.ToString & ": DispatchInfo")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been " & "detected: " & _
                   vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            Me.OleDbConnection1.Close()
        End Try

        If Me.BindingContext(Me.DS_tbl_DISPATCH1, "tbl_DISPATCH").Count > 0 Then

            Dim tmpSB As New System.Text.StringBuilder

            ' The body has one labelled block per section, each label on its own line. For
            ' example: "Call #123", "Vehicle:", "2015, Civic, Blue", "Contact:"…
            tmpSB.Insert(0, "Call #" & Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER.ToString)
            lblGPSOrderID.Text = Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER.ToString
            tmpSB.Append(vbCrLf)

            'vehicle information

            tmpSB.Append("Vehicle:")
            tmpSB.Append(vbCrLf)

            ' A field equal to "." counts as empty and is left out together with its separator.
            ' Year "2015", make ".", model "Civic", license ".", VIN "." and color "Blue" give
            ' "2015, Civic, Blue". If only color is ".", the line ends with a trailing ", ".
            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_YEAR.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_YEAR.ToString)
                tmpSB.Append(", ")
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MAKE.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MAKE.ToString)
                tmpSB.Append(", ")
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MODEL.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_MODEL.ToString)
                tmpSB.Append(", ")
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_LICENSE_NUMBER.ToString)
                tmpSB.Append(", ")
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_VIN.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_VIN.ToString)
                tmpSB.Append(", ")
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_COLOR.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).VEHICLE_COLOR.ToString)
            End If

            tmpSB.Append(vbCrLf)

            'customer information

            tmpSB.Append("Contact:")
            tmpSB.Append(vbCrLf)

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME.ToString)
                tmpSB.Append(", ")
                ' Contact and address fields are also copied into their own text boxes. When a
                ' field is ".", the box keeps whatever it held before.
                Me.txtContactName.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_NAME.ToString
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE.ToString)
                Me.txtContactPhone.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).CONTACT_PHONE.ToString
            End If

            tmpSB.Append(vbCrLf)

            'pickup information

            tmpSB.Append("Pickup:")
            tmpSB.Append(vbCrLf)

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_LOCATION.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_LOCATION.ToString)
                tmpSB.Append(", ")
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS.ToString)
                tmpSB.Append(", ")
                Me.txtPickupStreet.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ADDRESS.ToString
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY.ToString)
                Me.txtPickupCity.Text = Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_CITY.ToString
            End If

            ' State and ZIP go only into the text boxes, not into the body. A "." value falls back
            ' to StateName or CompanyZipCode.
            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_STATE.ToString <> "." Then
                Me.txtPickupState.Text = Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_STATE.ToString
            Else
                Me.txtPickupState.Text = StateName
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ZIP.ToString <> "." Then
                Me.txtPickupZip.Text = Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PICKUP_ZIP.ToString
            Else
                Me.txtPickupZip.Text = CompanyZipCode
            End If

            tmpSB.Append(vbCrLf)

            'drop information

            tmpSB.Append("Drop:")
            tmpSB.Append(vbCrLf)

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_LOCATION.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_LOCATION.ToString)
                tmpSB.Append(", ")
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS.ToString)
                tmpSB.Append(", ")
                Me.txtDropStreet.Text = Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ADDRESS.ToString
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY.ToString <> "." Then
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY.ToString)
                Me.txtDropCity.Text = DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_CITY.ToString
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_STATE.ToString <> "." Then
                Me.txtDropState.Text = Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_STATE.ToString
            Else
                Me.txtDropState.Text = StateName
            End If

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ZIP.ToString <> "." Then
                Me.txtDropZip.Text = Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).DROP_ZIP.ToString
            Else
                Me.txtDropZip.Text = CompanyZipCode
            End If

            ' Billing name, PO number and notes each get their own line, and only when they have a
            ' value.
            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).BILLING_NAME.ToString <> "." Then
                tmpSB.Append(vbCrLf)
                tmpSB.Append("Billing Name: ")
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).BILLING_NAME.ToString)
            End If

            'po number if available

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PO_NUMBER.ToString <> "." Then
                tmpSB.Append(vbCrLf)
                tmpSB.Append("PO Number: ")
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).PO_NUMBER.ToString)
            End If

            'notes

            If Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMMENTS.ToString <> "." Then
                tmpSB.Append(vbCrLf)
                tmpSB.Append("Notes: ")
                tmpSB.Append(Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).COMMENTS.ToString)
            End If

            ' Setting the text fires txtComments_TextChanged, which updates the character counter
            ' and its color.
            Me.txtComments.Text = tmpSB.ToString

            Me.txtSubject.Text = "Dispatch #" & Me.DS_tbl_DISPATCH1.tbl_DISPATCH(0).CALL_NUMBER.ToString

            'get driver's number

            If DS_Employee_Info1.Tables("tbl_EMPLOYEE").Select("EMPLOYEE_CODE = '" & DS_tbl_DISPATCH1.tbl_DISPATCH(0).EMPLOYEE_CODE.ToString & "'").Length > 0 Then
                Me.txtRecipient.Text = DS_Employee_Info1.Tables("tbl_EMPLOYEE").Select("EMPLOYEE_CODE = '" & DS_tbl_DISPATCH1.tbl_DISPATCH(0).EMPLOYEE_CODE.ToString & "'")(0).Item("EMPLOYEE_TEXT_NUMBER").ToString
            End If

            Success = True

        Else

            ' The form is left showing "Dispatch not found." with an empty subject instead of the
            ' last call's data.
            Success = False

            ProcessingPause = True
            MsgBox("Dispatch Call Number Not Found", MsgBoxStyle.OkOnly, "Send Dispatch Information")
            ProcessingPause = False

            Me.txtComments.Text = "Dispatch not found."
            Me.txtSubject.Text = ""

        End If

        If Success Then

            ' When auto-send is off, the form stays filled and the method returns False without
            ' sending.
            If TXTMSGAutoSend Then
                If Me.txtRecipient.Text.Length > 0 Then
                    ' The recipient and subject come from the text boxes just filled.
                    If SendMessage(False, Me.txtRecipient.Text, Me.txtSubject.Text) Then
                        AutoLoadDSP = True
                    Else
                        AutoLoadDSP = False
                    End If
                Else
                    ' An empty recipient cancels the automatic send after this notice, and the
                    ' method returns False.
                    MsgBox("The recipient text message address is missing. Possible causes include:" & vbCrLf & _
                           "1) A driver was not assigned to the dispatch call; or," & vbCrLf & _
                           "2) The assigned driver does not have a pre-assigned text messaging address" & _
                           " in the Employee Configuration; or," & vbCrLf & _
                           "3) The pre-assigned text messaging address could not be retrieved." & vbCrLf & vbCrLf & _
                           "Switching to manual send.", MsgBoxStyle.OkOnly, "Recipient Missing")
                    AutoLoadDSP = False
                End If
            Else
                AutoLoadDSP = False
            End If

        Else

            'do not close and return

        End If

    End Function

    ''' <summary>
    ''' Sends only when txtRecipient has text. The recipient and subject passed are TXTMSGRecipient
    ''' and TXTMSGSubject, with True as the first argument.
    ''' </summary>
    Private Function DelaySend() As Boolean

        If Me.txtRecipient.Text.Length > 0 Then
            ' The send-later option is cleared before SendMessage runs.
            Me.radSendLater.Checked = False
            If SendMessage(True, TXTMSGRecipient, TXTMSGSubject) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' LoadHistory is reset before the history dialog opens. Only if it comes back set are the
    ''' shared TXTMSG values copied into the form.
    ''' </summary>
    Private Sub mnuViewHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewHistory.Click
        LoadHistory = False
        Dim MyForm As New TextMessagingHistory
        MyForm.ShowDialog(Me)
        If LoadHistory Then
            Me.txtComments.Text = TXTMSGBody
            Me.txtSubject.Text = TXTMSGSubject
            Me.txtRecipient.Text = TXTMSGRecipient
            ' Clearing the combo leaves no employee selected. The SelectedIndexChanged handler
            ' acts only on index 0, so it does not overwrite the recipient here.
            Me.cboRecipient.SelectedIndex = -1
            Me.cboRecipient.Text = ""
            ' Body and subject are cleared after use, while TXTMSGRecipient keeps its value.
            TXTMSGBody = ""
            TXTMSGSubject = ""
            LoadHistory = False
        End If
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    Private Sub txtComments_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComments.TextChanged
        'used
        Me.lblCount.Text = (Me.txtComments.TextLength).ToString
        ' Up to 160 characters shows white, 161–500 shows yellow, and over 500 shows red. For
        ' example, 300 characters is yellow. 500 matches the two 250-character bodies that
        ' SaveMessage stores.
        If Me.txtComments.TextLength > 160 Then
            If Me.txtComments.TextLength > 500 Then
                'maximum
                Me.lblCount.BackColor = Color.Red
                'Warning
            Else
                Me.lblCount.BackColor = Color.Yellow
            End If
        Else
            Me.lblCount.BackColor = Color.White
        End If
    End Sub

    Private Sub lblDataEmployeeTextNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles lblDataEmployeeTextNumber.TextChanged
        ' Changes made while SubFormLoading is set do not overwrite the recipient.
        If Not SubFormLoading Then
            Me.txtRecipient.Text = Me.lblDataEmployeeTextNumber.Text
        End If
    End Sub

    Private Sub cboRecipient_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                        Handles cboRecipient.SelectedIndexChanged
        If Not SubFormLoading Then
            ' Only the first combo entry copies the employee's text number into the recipient.
            ' Other selections leave the recipient unchanged.
            If Me.cboRecipient.SelectedIndex = 0 Then
                If txtRecipient.Text <> Me.lblDataEmployeeTextNumber.Text Then
                    txtRecipient.Text = Me.lblDataEmployeeTextNumber.Text
                End If
            End If
        End If
    End Sub

    Private Sub TextMessaging_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' On close, SubFormLoading is set back from MySFL.
        If MySFL Then
            SubFormLoading = True
        Else
            SubFormLoading = False
        End If
    End Sub

End Class
