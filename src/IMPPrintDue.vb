''' <summary>
''' The Washington due-notice batches of the Print menu and the main menu (IMPPrintNOIDue,
''' IMPPrintNOCASDue, IMPPrintAVRDue): lists the impounds whose notice is due and views or prints
''' the notice of each through PRINT_VIEW, one impound at a time as the single prints do;
''' PRINT_VIEW then marks the impound printed (PRINT_NOI, PRINT_NOCAS, PRINT_AVR).
''' </summary>
Public Class IMPPrintDue

    Private DueReport As String
    Private DueWhere As String

    ''' <param name="WhereJet">The due condition in Jet's form; for SQL Server TRUE/FALSE become 1/0
    ''' and #date# a quoted date, as the other prints do.</param>
    Protected Sub SetDue(ByVal Report As String, ByVal WhereJet As String, ByVal Title As String)
        DueReport = Report
        If SQL_DatabaseType = "SQL" Then
            DueWhere = WhereJet.Replace("= FALSE", "= 0").Replace("= TRUE", "= 1").Replace("#", "'")
        Else
            DueWhere = WhereJet
        End If
        Text = Title
    End Sub

    Private Sub IMPPrintDue_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDue()
    End Sub

    Private Sub LoadDue()
        Dim Conn As New System.Data.OleDb.OleDbConnection
        Try
            lvwDue.Items.Clear()
            Conn.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
            Dim Cmd As New System.Data.OleDb.OleDbCommand
            Cmd.Connection = Conn
            Cmd.CommandText = "SELECT INVOICE_NUMBER, IMPOUND_START, VEHICLE_LICENSE_NUMBER, VEHICLE_MAKE, VEHICLE_MODEL FROM tbl_IMPOUNDS" & DueWhere & " ORDER BY INVOICE_NUMBER ASC"
            Dim DA As New System.Data.OleDb.OleDbDataAdapter
            DA.SelectCommand = Cmd
            Dim DS As New DataSet
            Conn.Open()
            DA.Fill(DS)
            For Each Row As DataRow In DS.Tables(0).Rows
                Dim Item As ListViewItem = lvwDue.Items.Add(Row("INVOICE_NUMBER").ToString)
                Item.SubItems.Add(Row("IMPOUND_START").ToString)
                Item.SubItems.Add(Row("VEHICLE_LICENSE_NUMBER").ToString)
                Item.SubItems.Add(Row("VEHICLE_MAKE").ToString)
                Item.SubItems.Add(Row("VEHICLE_MODEL").ToString)
            Next
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDue")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True : SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False : ProcessingPause = False
        Finally
            Conn.Close()
        End Try
        lblCount.Text = lvwDue.Items.Count & " due"
        btnView.Enabled = lvwDue.Items.Count > 0
        btnPrint.Enabled = lvwDue.Items.Count > 0
    End Sub

    Private Sub PrintDue(ByVal Preview As Boolean)
        AppendSB(Me.Name.ToString & ": " & DueReport & " for all due")
        PrintPrev = Preview
        PrintCount = 1
        PrintDS = "IMPDS"
        ReportType = DueReport
        ReportSource = DueReport & ".rpt"
        For Each Item As ListViewItem In lvwDue.Items
            SQLWhereClause = " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '" & Item.Text.Replace("'", "''") & "'"
            RCReportNumber = Item.Text
            SQLSelectClause = IMPPrintInvoiceNumber(Item.Text)
            Using View As New PRINT_VIEW
                View.ShowDialog(Me)
            End Using
        Next
        RCReportNumber = ""
        LoadDue()
        LogGSB()
    End Sub

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click
        PrintDue(True)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintDue(False)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

End Class

''' <summary>Notices of Vehicle Impound not printed yet.</summary>
Public Class IMPPrintNOIDue
    Inherits IMPPrintDue
    Public Sub New()
        SetDue("CR_WA_NOVI", " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_NOI = FALSE) AND (HOLD_TIME >= 0)", "Notice of Impound Reports Due")
    End Sub
End Class

''' <summary>NOCAS notices due once the AVR has come back.</summary>
Public Class IMPPrintNOCASDue
    Inherits IMPPrintDue
    Public Sub New()
        SetDue("CR_WA_NOCAS", " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_NOCAS = FALSE) AND (HOLD_TIME >= 0) AND (AVR_RETURNED >= #01/02/1901#)", "NOCAS Reports Due")
    End Sub
End Class

''' <summary>Abandoned Vehicle Reports of abandoned impounds not printed yet.</summary>
Public Class IMPPrintAVRDue
    Inherits IMPPrintDue
    Public Sub New()
        SetDue("CR_WA_AVR", " WHERE (REMOVE_INVENTORY = FALSE) AND (PRINT_AVR = FALSE) AND (ABANDONED = TRUE) AND (HOLD_TIME >= 0)", "AVR Reports Due")
    End Sub
End Class
