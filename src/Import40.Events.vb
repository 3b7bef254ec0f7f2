Partial Public Class Import40
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings the previous version's database in: PrepareDB copies it to C:\XTemp, the current
    ''' database is kept beside itself with a time stamp and replaced by that copy, then the
    ''' security rows are encrypted, NULLs cleaned and the default settings reduced to one row.
    ''' The upgrade of the tables runs at the next start.
    ''' </summary>
    Private Sub btnBeginImport_Click(sender As Object, e As EventArgs) Handles btnBeginImport.Click
        Dim MySB As New System.Text.StringBuilder
        Dim MyErrors As Int16 = 0

        ProcessingPause = True
        If MsgBox("The data of the previous version will replace the data of this database. A copy of this database is kept in the same folder." & vbNewLine & vbNewLine & "Do you wish to proceed?", MsgBoxStyle.YesNo, Me.Text) <> MsgBoxResult.Yes Then
            ProcessingPause = False
            Exit Sub
        End If
        ProcessingPause = False

        btnBeginImport.Enabled = False
        lblStatus.Text = "Import Started"
        ProgressBar1.Value = 10
        AppendSB("Begin Import 4.0")
        Try
            PrepareDB()
            If Not System.IO.File.Exists("C:\XTemp\TowAdmin.mde") Then
                lblStatus.Text = "Update Failure"
                Exit Sub
            End If
            ProgressBar1.Value = 30

            Dim strCurrent As String = DBLocation & "\TowAdmin.mde"
            System.IO.File.Copy(strCurrent, DBLocation & "\TowAdmin_" & Format(Now, "yyMMddHHmmss") & ".mde")
            System.IO.File.Copy("C:\XTemp\TowAdmin.mde", strCurrent, True)
            MySB.Append("Database imported from C:\XTemp\TowAdmin.mde").Append(vbNewLine)
            ProgressBar1.Value = 50

            EncryptSecurity(MySB, MyErrors)
            ProgressBar1.Value = 60
            SplashProgress = 0
            NULLCleanup()
            ProgressBar1.Value = 90
            ImportCleanUp()
            ProgressBar1.Value = 100

            MySB.Append(MyErrors.ToString & " error(s)").Append(vbNewLine)
            If MyErrors = 0 Then lblStatus.Text = "Import Complete" Else lblStatus.Text = "Import Complete with Errors"
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": BeginImport")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            MySB.Append("ERROR DETECTED:").Append(ex.Message).Append(vbNewLine)
            lblStatus.Text = "Update Failure"
        Finally
            txtResults.Text = MySB.ToString
            LogGSB()
        End Try

        If lblStatus.Text.StartsWith("Import Complete") Then
            ProcessingPause = True
            MsgBox("The import is complete. Please restart Tow Administrator to finish the update of the database.", MsgBoxStyle.OkOnly, Me.Text)
            ProcessingPause = False
        End If
    End Sub

End Class
