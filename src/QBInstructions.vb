' The Terms of Use and Caveats of the QuickBooks export (QBMain, Help menu). The answer is kept in
' tbl_QB_PARAMETERS.QB_SHOW_DISCLAIMER, which QBMain reads to allow the export.
Partial Public Class QBInstructions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Agreeing saves True and then closes the form; because SaveAnswer catches its own errors, the
    ''' form closes even when the save fails.
    ''' </summary>
    Private Sub btnAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgree.Click
        SaveAnswer(True)
        Close()
    End Sub

    Private Sub btnDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecline.Click
        SaveAnswer(False)
        Close()
    End Sub

    ''' <summary>
    ''' The update has no WHERE clause, so the answer is written to every row of tbl_QB_PARAMETERS.
    ''' </summary>
    Private Sub SaveAnswer(ByVal parAgree As Boolean)
        Try
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            OleDbConnection1.Open()
            Dim cmd As New System.Data.OleDb.OleDbCommand("UPDATE tbl_QB_PARAMETERS SET QB_SHOW_DISCLAIMER = ?", OleDbConnection1)
            ' OleDb matches parameters to the "?" markers by position, not by name.
            cmd.Parameters.AddWithValue("QB_SHOW_DISCLAIMER", parAgree)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB(Name.ToString & ": SaveAnswer")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the error box is open.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            ' Runs whether the update succeeded or Open itself threw.
            OleDbConnection1.Close()
        End Try
    End Sub

End Class
