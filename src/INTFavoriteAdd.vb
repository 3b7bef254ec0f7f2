' Adds one row to the tbl_FAVORITE table of a typed dataset and saves it through an OLE DB
' adapter. On load the form sets the connection string, fills the dataset, starts a new bound row
' through NewCharge and shows InternetURL. Saving runs btnUpdate_Click, then UpdateDataSet, then
' UpdateDataSource; the two inner methods log and rethrow errors, so the click handler can tell
' duplicate keys apart from other failures. Cancel discards pending changes, and SubFormLoading is
' raised while loading and again when the form closes.
Public Partial Class INTFavoriteAdd

    Private Sub INTFavoriteAdd_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True

        ' Set the Connection String.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        Try
            ' A failed fill is logged and shown, but loading goes on, so a blank row can still be
            ' added.
            OleDbDataAdapter1.Fill(DS_INT_Favorite1)

        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ' Both pause flags are raised only while the message box is open and are lowered once
            ' it is dismissed.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Runs after the fill, so the new row is added to the loaded table.
        NewCharge()

        lblURL.Text = InternetURL


        If Security_Activate Then
            ' The save button is disabled only when security is active and the add right is
            ' missing; with security off it stays enabled.
            If Not Security_Configuration_Add Then
                btnUpdate.Enabled = False
            End If
        End If

        SubFormLoading = False
    End Sub


    Private Sub NewCharge()
        Try
            ' Commits any pending edit first, so AddNew starts a fresh row that the bound controls
            ' then edit.
            Me.BindingContext(DS_INT_Favorite1, "tbl_FAVORITE").EndCurrentEdit()
            Me.BindingContext(DS_INT_Favorite1, "tbl_FAVORITE").AddNew()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": NewCharge")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    Private Sub btnCance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Removes the added row and any other unsaved change before the form closes.
        DS_INT_Favorite1.RejectChanges()
        Close()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' An empty name stops the save before anything is cleaned by CheckString or written.
        If txtName.Text = "" Then
            MsgBox("Address Name Cannot Be Blank", , "No Name Was Entered")
            Exit Sub
        End If

        txtName.Text = CheckString(txtName.Text)

        Try
            UpdateDataSet()
            ' Reached only when the save did not throw; on an error the form stays open for
            ' correction.
            Close()
        Catch ex As Exception
            ' Duplicates are recognised only by message text. The text is lowered before the
            ' Like compare, so upper- and lower-case forms both match.
            If ex.Message.ToLower() Like "*primary key*" Or
               ex.Message.ToLower() Like "*unique*" Or
               ex.Message.ToLower() Like "*violation of primary key constraint*" Then
                MsgBox("This Charge Code already exists in the Database", , "Duplicate Charge Code")
            Else
                AppendSB(Me.Name.ToString & ": Update")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End If

        End Try


    End Sub

    Public Sub UpdateDataSet()
        Dim ChangedRows As New DS_INT_Favorite

        Me.BindingContext(DS_INT_Favorite1, "tbl_FAVORITE").EndCurrentEdit()

        ' GetChanges returns Nothing when no row was added or edited, and then nothing is written.
        ChangedRows = DS_INT_Favorite1.GetChanges

        If Not ChangedRows Is Nothing Then
            Try
                UpdateDataSource(ChangedRows)
                ' Merging and then accepting marks the saved rows as unchanged, so a later save
                ' does not send them again.
                DS_INT_Favorite1.Merge(ChangedRows)
                DS_INT_Favorite1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try

        End If

    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_INT_Favorite)
        'With exception handling, the connection should be closed in a Finally clause so that
        '    the connection is closed whether or not an exception occurs.
        Try

            If Not ChangedRows Is Nothing Then
                ' Open the connection.
                OleDbConnection1.Open()

                ' The adapter issues an insert, update or delete command for each changed row,
                ' according to that row's state.
                OleDbDataAdapter1.Update(ChangedRows)

            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            ' Close the connection.
            OleDbConnection1.Close()

        End Try

    End Sub

    Private Sub INTFavoriteAdd_Closed(sender As System.Object, e As System.EventArgs) Handles Me.Closed
        ' The flag is set to True here, not False, when the form closes.
        SubFormLoading = True

    End Sub

End Class
