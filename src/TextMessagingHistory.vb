' Shows stored text messages from tbl_TXTMSGS in a list view and lets the user either pick one to
' resend or cancel one that is pending or failed. Load builds the connection string and calls
' FillListView, which reloads the dataset through the adapter and rebuilds one list row per table
' row. Resend does not send anything: it copies the chosen message's recipient, subject and body
' into shared TowAdminGlobal values, sets LoadHistory and closes the form. Cancel writes status 3
' straight to the database and then calls FillListView again so the list shows the new status.
Public Partial Class TextMessagingHistory

    Private Sub TextMessagingHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' SubFormLoading stays True for the whole load, including the data fill, and is cleared
        ' only after the list is built.
        TowAdminGlobal.SubFormLoading = True

        Dim sbConnect As New System.Text.StringBuilder

        ' The global database type, server, computer name and archive flag decide which database,
        ' archive or live, this form reads from.
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)

        sbConnect.Remove(0, sbConnect.Length)

        'Call the Fill Listview routine
        FillListView()

        TowAdminGlobal.SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Columns are filled in the order ID, status text, date, recipient, subject, first body part.
    ''' If the fill fails, the error is logged and shown, and the loop then runs over whatever rows
    ''' remain, which is none after Clear.
    ''' </summary>
    Private Sub FillListView()

        Dim i, c As Integer

        'Place the data from the Datatable into the Listview

        Try
            ' Clearing first keeps a refill after a cancel from stacking rows on top of the
            ' earlier load.
            DS_TXTMSG1.Clear()
            ' The connection is opened only when closed, and Finally always closes it, so it is
            ' closed between calls.
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DA_tbl_TXTMSGS.Fill(DS_TXTMSG1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillListView")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay True only while the error box is open.
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try

        i = 0


        ' List item i matches table row i because the list is cleared and one item is added per
        ' row in order. The SubItems calls below rely on that index.
        Me.BindingContext(DS_TXTMSG1, "tbl_TXTMSGS").Position = i
        c = (Me.BindingContext(DS_TXTMSG1, "tbl_TXTMSGS").Count)
        lvwHistory.Items.Clear()

        While i < c

            lvwHistory.Items.Add(DS_TXTMSG1.tbl_TXTMSGS(i).TXTMSG_ID)

            ' For example, status 2 shows LATER, and 0 or any value outside 1 to 3 shows FAIL.
            Select Case DS_TXTMSG1.tbl_TXTMSGS(i).TXTMSG_STATUS
                Case 1
                    lvwHistory.Items(i).SubItems.Add("OK")
                Case 2
                    lvwHistory.Items(i).SubItems.Add("LATER")
                Case 3
                    lvwHistory.Items(i).SubItems.Add("CANCEL")
                Case Else
                    lvwHistory.Items(i).SubItems.Add("FAIL")
            End Select

            lvwHistory.Items(i).SubItems.Add(DS_TXTMSG1.tbl_TXTMSGS(i).TXTMSG_DATE)
            lvwHistory.Items(i).SubItems.Add(DS_TXTMSG1.tbl_TXTMSGS(i).TXTMSG_RECIPIENT)
            lvwHistory.Items(i).SubItems.Add(DS_TXTMSG1.tbl_TXTMSGS(i).TXTMSG_SUBJECT)
            lvwHistory.Items(i).SubItems.Add(DS_TXTMSG1.tbl_TXTMSGS(i).TXTMSG_BODY1)

            i = i + 1
        End While

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub btnResend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResend.Click

        Try

            If lvwHistory.SelectedItems.Count = 1 Then

                ' The list item's text is the message ID, so it is used as the filter value, and
                ' the first matching row is taken. The body below joins BODY1 and BODY2, although
                ' the list shows only BODY1.
                TowAdminGlobal.TXTMSGRecipient = DS_TXTMSG1.tbl_TXTMSGS.Select("TXTMSG_ID = " & lvwHistory.SelectedItems(0).Text)(0).Item("TXTMSG_RECIPIENT").ToString()
                TowAdminGlobal.TXTMSGSubject = DS_TXTMSG1.tbl_TXTMSGS.Select("TXTMSG_ID = " & lvwHistory.SelectedItems(0).Text)(0).Item("TXTMSG_SUBJECT").ToString()
                TowAdminGlobal.TXTMSGBody = DS_TXTMSG1.tbl_TXTMSGS.Select("TXTMSG_ID = " & lvwHistory.SelectedItems(0).Text)(0).Item("TXTMSG_BODY1").ToString() & DS_TXTMSG1.tbl_TXTMSGS.Select("TXTMSG_ID = " & lvwHistory.SelectedItems(0).Text)(0).Item("TXTMSG_BODY2").ToString()

                TowAdminGlobal.LoadHistory = True
            Else

                MsgBox("Please select a message to resend.", MsgBoxStyle.OkOnly, "Resend Text Message")

            End If

            ' Runs in both branches, so the form closes even when nothing was selected.
            Me.Close()

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Resend")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Try

            If lvwHistory.SelectedItems.Count = 1 Then
                ' The check reads the displayed status text, so FAIL also covers any stored status
                ' outside 1 to 3.
                If lvwHistory.SelectedItems(0).SubItems(1).Text = "LATER" Or lvwHistory.SelectedItems(0).SubItems(1).Text = "FAIL" Then

                    Try
                        ' This replaces the adapter's UpdateCommand text, and the new text stays
                        ' on the adapter afterward. CInt makes sure the ID is written as an
                        ' integer, and status 3 is displayed as CANCEL.
                        DA_tbl_TXTMSGS.UpdateCommand.CommandText = "UPDATE tbl_TXTMSGS SET tbl_TXTMSGS.TXTMSG_STATUS = 3 WHERE ((tbl_TXTMSGS.TXTMSG_ID) = " & CInt(lvwHistory.SelectedItems(0).Text).ToString() & ")"

                        If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()

                        ' This updates the database directly rather than through the dataset, so
                        ' the FillListView call afterward is what refreshes the list.
                        DA_tbl_TXTMSGS.UpdateCommand.ExecuteNonQuery()

                    Catch ex As Exception
                        AppendSB(Me.Name.ToString & ": Save (0)")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        ' Rethrowing sends the error to the outer handler for display. Finally
                        ' still closes the connection, and the refresh is skipped.
                        Throw ex
                    Finally
                        OleDbConnection1.Close()
                    End Try

                    'Call the Fill Listview routine
                    FillListView()

                Else

                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("You can only cancel messages flagged to be sent 'LATER'", MsgBoxStyle.OkOnly, "Cancel Text Message")
                    TowAdminGlobal.ProcessingPause = False
                End If
            Else
                TowAdminGlobal.ProcessingPause = True
                MsgBox("Please select a delayed message to cancel.", MsgBoxStyle.OkOnly, "Cancel Text Message")
                TowAdminGlobal.ProcessingPause = False

            End If

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Resend")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try


    End Sub

    Private Sub TextMessagingHistory_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        ' Closing sets SubFormLoading back to True. Within this form, only Load clears it.
        TowAdminGlobal.SubFormLoading = True

    End Sub
End Class
