''' <summary>
''' Edits the companies of tbl_COMPANY_INFO, starting at list position parIndex (the row of
''' ConfigManager's company list, or 0). A company is never added here; one beyond the first can
''' be removed, as DBIntegrity asks when more companies are found than the key allows.
''' </summary>
Public Partial Class CompanyInfo

    ''' <summary>
    ''' The list position requested by the caller; Load applies it only if that many rows exist.
    ''' </summary>
    Private StartIndex As Integer

    Public Sub New(ByVal parIndex As Integer)
        MyBase.New()
        InitializeComponent()
        StartIndex = parIndex
    End Sub

    Private Sub CompanyInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmptyTextAsNull(Me)
        ' SubFormLoading is set again on Closed; ConfigManager clears it after ShowDialog returns.
        SubFormLoading = True
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        Try
            DS_tbl_COMPANY_INFO1.Clear()
            OleDbConnection1.Open()
            DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            ' Both pause flags are held only while the message box is open.
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try

        ' For example, StartIndex 2 with three companies opens the third one; with only two, the
        ' position stays at its default.
        If DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO.Count > StartIndex Then
            Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Position = StartIndex
        End If
        ' With no company there is nothing to edit or save.
        If DS_tbl_COMPANY_INFO1.tbl_COMPANY_INFO.Count = 0 Then
            GroupBox1.Enabled = False
            btnUpdate.Enabled = False
        End If
        ShowPosition()

        If Security_Activate Then
            If Not Security_Configuration_Edit Then btnUpdate.Enabled = False
            If Not Security_Configuration_Delete Then btnDelete.Enabled = False
        End If
        SubFormLoading = False
    End Sub

    Private Sub ShowPosition()
        Dim bm As System.Windows.Forms.BindingManagerBase = Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO")
        ' Position 0 of three rows shows "1 of 3"; an empty table gives Position -1 and Count 0,
        ' so it shows "0 of 0" and both navigation buttons are disabled.
        lblPosition.Text = CStr(bm.Position + 1) & " of " & CStr(bm.Count)
        btnNavPrev.Enabled = bm.Position > 0
        btnNavNext.Enabled = bm.Position < bm.Count - 1
        ' The first company is the licensed one and stays.
        btnDelete.Enabled = bm.Position > 0 And (Not Security_Activate Or Security_Configuration_Delete)
    End Sub

    ''' <summary>
    ''' Only direct text boxes of GroupBox1 are filled. The five numeric rate boxes get "0" and any
    ''' other blank box gets ".", the placeholder that ConfigManager's upload checks treat as an
    ''' empty field. This runs before every move and save, so a row is never left with blank text.
    ''' </summary>
    Private Sub NoNulls()
        For Each ctl As System.Windows.Forms.Control In GroupBox1.Controls
            If TypeOf ctl Is System.Windows.Forms.TextBox AndAlso ctl.Text = "" Then
                If ctl Is txtTAX_RATE Or ctl Is txtBASE_RATE Or ctl Is txtMILEAGE_RATE Or ctl Is txtLATE_FEE Or ctl Is txtFINANCE_CHARGE Then
                    ctl.Text = "0"
                Else
                    ctl.Text = "."
                End If
            End If
        Next
        ' Validating writes each box into its column (Mono's EndCurrentEdit does not read them).
        Me.ValidateChildren(System.Windows.Forms.ValidationConstraints.None)
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        NoNulls()
        ' The disabled buttons at either end keep this step inside the rows.
        Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Position -= 1
        ShowPosition()
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        NoNulls()
        Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").Position += 1
        ShowPosition()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' UpdateDataSet logs and rethrows on failure, so this only shows the message and keeps the
        ' form open with the edits still pending.
        NoNulls()
        Try
            UpdateDataSet()
            Close()
        Catch ex As Exception
            ProcessingPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            ProcessingPause = False
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim bm As System.Windows.Forms.BindingManagerBase = Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO")
        ' This repeats the first-company rule from ShowPosition in case the handler is reached
        ' another way.
        If bm.Position > 0 Then
            If MsgBox("You are about to permanently delete the company " & txtCOMPANY_NAME.Text & ". Do you want to proceed?", MsgBoxStyle.YesNo, "Confirm Permanent Delete") = MsgBoxResult.Yes Then
                ' The removal is saved at once; if the save fails, the row is gone from the form
                ' but still pending in the dataset.
                bm.RemoveAt(bm.Position)
                Try
                    UpdateDataSet()
                Catch ex As Exception
                    ProcessingPause = True
                    MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                    ProcessingPause = False
                End Try
                ShowPosition()
            End If
        End If
    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ' Drops the edit in progress and every pending change in the dataset; nothing is written
        ' to the database.
        Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").CancelCurrentEdit()
        DS_tbl_COMPANY_INFO1.RejectChanges()
        Close()
    End Sub

    Public Sub UpdateDataSet()
        Me.BindingContext(DS_tbl_COMPANY_INFO1, "tbl_COMPANY_INFO").EndCurrentEdit()
        Dim DatasetChanged As DS_tbl_COMPANY_INFO = CType(DS_tbl_COMPANY_INFO1.GetChanges, DS_tbl_COMPANY_INFO)
        If Not DatasetChanged Is Nothing Then
            Try
                OleDbConnection1.Open()
                DA_tbl_COMPANY_INFO.Update(DatasetChanged)
                ' Accepted only after Update succeeds, so a failed save leaves the changes pending
                ' for another try.
                DS_tbl_COMPANY_INFO1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            Finally
                OleDbConnection1.Close()
            End Try
        End If
    End Sub

    Private Sub CompanyInfo_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        SubFormLoading = True
    End Sub
End Class
