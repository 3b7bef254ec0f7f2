Option Strict Off
Option Explicit On


Public Partial Class INTFavoriteDelete

    ''' <summary>
    ''' A failed load is logged and shown but not rethrown, so SubFormLoading is always reset below.
    ''' </summary>
    Private Sub INTFavoriteDelete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Processing...
        SubFormLoading = True

        ' Assign Database Connection
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        ' Assign Select Statement
        OleDbSelectCommand1.CommandText = "SELECT FAVORITE_ID, FAVORITE_NAME, FAVORITE_URL FROM tbl_FAVORITE WHERE FAVORITE_ID = ?"
        ' OleDb binds ? markers by position, so this single parameter fills the WHERE clause
        ' whatever its name.
        OleDbSelectCommand1.Parameters.AddWithValue("FAVORITE_ID", InternetID)

        ' Fill Dataset
        Try
            OleDbDataAdapter1.Fill(DS_INT_Favorite1)
        Catch objException As Exception
            'Capture Error Variables
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & objException.Message)
            AppendSB("Stack: " & objException.StackTrace)

            'Log Error
            LogGSB()

            'Show Error Message
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & objException.Message & vbCrLf & objException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

        ' Processing Complete.
        SubFormLoading = False

        'Security
        If Security_Activate = True Then
            If Security_Configuration_Delete = False Then
                ' Enter is bound to No through AcceptButton, so pressing Enter never confirms a
                ' delete.
                btnYes.Enabled = False
            End If
        End If

    End Sub

    Private Sub DeleteRow()
        ' Count is 0 when the load failed or no row matched, and then nothing is removed.
        If BindingContext(DS_INT_Favorite1, "tbl_FAVORITE").Count > 0 Then
            ' Removing through the binding manager marks the row Deleted instead of dropping it,
            ' so GetChanges still returns it and the delete command reads FAVORITE_ID from its
            ' Original version.
            BindingContext(DS_INT_Favorite1, "tbl_FAVORITE").RemoveAt(BindingContext(DS_INT_Favorite1, "tbl_FAVORITE").Position)
        End If
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        'Delete Row
        DeleteRow()

        'Update Datasources
        Try
            UpdateDataSet()
        Catch objException As Exception
            'Show Error Message
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & objException.Message & vbCrLf & objException.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
            Exit Sub
        End Try

        'Show Favorite Home
        Me.Close()

    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        'Cancel Row Changes
        DS_INT_Favorite1.RejectChanges()

        'Show Favorite Home
        Me.Close()

    End Sub

    Public Sub UpdateDataSet()
        ' Create a new dataset to hold the changed rows
        Dim ChangedRows As New DS_INT_Favorite


        ' End any edits on the current row
        Me.BindingContext(DS_INT_Favorite1, "tbl_FAVORITE").EndCurrentEdit()

        ' Obtain the rows that have changed
        ChangedRows = DS_INT_Favorite1.GetChanges

        ' GetChanges returns Nothing when no row changed, for example after an empty load, and
        ' then the database is not touched.
        If Not ChangedRows Is Nothing Then
            Try
                ' Attempt to push the changed rows to the database
                UpdateDataSource(ChangedRows)

                ' The rows were successfully pushed to the datasource

                ' Merge the DB modified values int the dataset
                DS_INT_Favorite1.Merge(ChangedRows)

                ' Accept all changes into the dataset
                DS_INT_Favorite1.AcceptChanges()

            Catch objException As Exception
                ' An exception occurred while trying to push the rows to
                ' the database.

                'Capture Error Variables
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & objException.Message)
                AppendSB("Stack: " & objException.StackTrace)

                'Log Error
                LogGSB()

                ' btnYes_Click catches this and shows it, so after a failed delete the form stays
                ' open.
                Throw objException
            End Try
        End If

    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As DS_INT_Favorite)
        ' Finally closes the connection even when Open or Update fails.
        Try
            ' If rows were passed in, persist them to the datasource
            If Not ChangedRows Is Nothing Then

                ' Open the database connection
                OleDbConnection1.Open()

                ' Persist the changed rows to the datasource
                OleDbDataAdapter1.Update(ChangedRows)
            End If

        Catch objException As Exception
            'Capture Error Variables
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & objException.Message)
            AppendSB("Stack: " & objException.StackTrace)

            'Log Error
            LogGSB()

            ' Pass any errors that occur to the calling procedure
            Throw objException
        Finally
            ' Close the database connection
            OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub INTFavoriteDelete_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

    End Sub

End Class
