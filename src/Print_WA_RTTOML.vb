''' <summary>
''' Shows the Washington RTTO Master Log (both parts, CR_WA_RTTOML1 and CR_WA_RTTOML2) for the
''' impounds that IMPPrintRTTOML selected: it runs the same query (SQLSelectClause). Closing it
''' clears TimerFlag2, which brings IMPPrintRTTOML back.
''' </summary>
Public Class Print_WA_RTTOML

    ''' <summary>
    ''' Fills one dataset from the query in SQLSelectClause plus tbl_VERSIONS, closes the
    ''' connection, and only then binds both report parts to that dataset.
    ''' </summary>
    Private Sub Print_WA_RTTOML_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            OleDbSelectCommand1.CommandText = SQLSelectClause
            OleDbConnection1.Open()
            ' Cleared first so a repeated load does not add rows to earlier ones.
            DS_IMP_Print_Data1.Clear()
            OleDbDataAdapter1.Fill(DS_IMP_Print_Data1)
            DA_tbl_VERSIONS.Fill(DS_IMP_Print_Data1)
            OleDbConnection1.Close()

            Dim Part1 As New CR_WA_RTTOML1
            Part1.SetDataSource(DS_IMP_Print_Data1)
            CrystalReportViewer1.ReportSource = Part1
            ' The second part reads the same filled dataset as the first.
            Dim Part2 As New CR_WA_RTTOML2
            Part2.SetDataSource(DS_IMP_Print_Data1)
            CrystalReportViewer2.ReportSource = Part2
        Catch ex As Exception
            ' Any step can land here, so the connection may already be closed. The viewers keep
            ' whatever was set before the failure.
            OleDbConnection1.Close()
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags stay True only while the message box is open.
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        End Try
    End Sub

    Private Sub Print_WA_RTTOML_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TimerFlag2 = False
    End Sub

End Class
