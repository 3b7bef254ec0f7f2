' Loads report codes of four types and commission rates from the database into five list views on
' a configuration form, and lets the user add, edit or delete entries through separate dialog
' forms. The Load handler builds the connection string, fills four report-code datasets (one per
' REPORT_CODES_TYPE 1 to 4) and the commission-rate dataset, copies each into its list view, then
' applies the security flags to the buttons. Each Add, Edit or Delete button passes its request to
' the dialog only through TowAdminGlobal fields (ReportCodeType, AddReportCode, ReportCodeSQL),
' waits for the modal dialog, then reloads from the database and refills that one list. All
' database access shares one retry scheme built on TowAdminGlobal lock flags, and every load and
' fill brackets its work with the shared XProcessCount counter so that only the outermost call
' starts and stops the progress runner.
Option Explicit On

Imports System.reflection
Imports System.io
Public Partial Class ReportCodeConfig
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Runs once as the form opens. SubFormLoading and NoEvents stay True until near the end, so
    ''' chkShowInactive_CheckedChanged does nothing while controls are being set up; both are
    ''' cleared at the end of this method.
    ''' </summary>
    Private Sub ReportCodeConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TowAdminGlobal.SubFormLoading = True
        TowAdminGlobal.NoEvents = True
        TowAdminGlobal.WorkingBit = True
        ' XProcessCount is a shared count of loading sections in progress. Only the call that
        ' raises it to 1 starts the progress runner; a nested call (count 2 or more) creates its
        ' own runner object but never starts it. Every increment here is paired with the decrement
        ' near the end.
        TowAdminGlobal.XProcessCount += 1
        Dim backgroundRunner As New ClassXProcessing(10)

        If TowAdminGlobal.XProcessCount <= 1 Then
            ' Clamps the counter back to 1 in case an earlier unmatched decrement left it at zero
            ' or below, so the matching decrement later returns it to 0.
            TowAdminGlobal.XProcessCount = 1
            'These are the global progressbar indicator fields
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            backgroundRunner.Start()
        End If
        TowAdminGlobal.AppendSB("Start Loading Dataset...")
        ' The connection string is rebuilt from the global database settings on every open, so the
        ' server and gvUseArchive values in effect at that moment decide which database this form
        ' reads.
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)
        TowAdminGlobal.SplashProgress = 50
        ' Fills all four report-code datasets; the lock-retry flags it leaves behind decide
        ' whether the commission load runs next.
        Load_tbl_REPORT_CODES()
        If TowAdminGlobal.DBLockedProceed = True Then Load_tbl_COMMISSION_RATE()
        TowAdminGlobal.SplashProgress = 70
        ' Both loaders reset DBLockedProceed to True on entry. The commission load runs only
        ' after a successful report-code load, so this test reflects whichever load ran last.
        If TowAdminGlobal.DBLockedProceed = True Then
            ' Each fill call raises XProcessCount to 2 while this method holds 1, so none of them
            ' restarts or stops the progress runner; they only raise and lower the counter.
            FillARCListView()
            FillDRCListView()
            FillPDCListView()
            FillLWOListView()
            FillCCRListView()

        Else
            ' ProcessingPause is held True only while the modal message box is up and cleared
            ' after it returns.
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Unable to Load from Database (ReportCodeConfig)", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Load Database Information Failed")
            TowAdminGlobal.ProcessingPause = False
            TowAdminGlobal.AppendSB("Load Dataset Failed - ReportCodeConfig")
        End If

        ' Buttons are only ever disabled here when security is active; with Security_Activate
        ' False they keep the state the designer gave them.
        If TowAdminGlobal.Security_Activate = True Then
            If TowAdminGlobal.Security_Configuration_Add = False Then
                ARCbtnAdd.Enabled = False
                DRCbtnAdd.Enabled = False
                PDCbtnAdd.Enabled = False
                CCRbtnCommissionAdd.Enabled = False
                LWObtnAdd.Enabled = False
            End If

            If TowAdminGlobal.Security_Configuration_Edit = False Then
                ARCbtnEdit.Enabled = False
                DRCbtnEdit.Enabled = False
                PDCbtnEdit.Enabled = False
                CCRbtnCommissionEdit.Enabled = False
                LWObtnEdit.Enabled = False
            End If

            If TowAdminGlobal.Security_Configuration_Delete = False Then
                ' A missing delete permission normally disables all five Delete buttons, but for
                ' one specific CompanyName1 value a user with Security_Level above 5 (6 or more)
                ' gets them enabled anyway. Level 5 exactly still falls into the disabled branch.
                If TowAdminCo.CompanyName1 = "EXAMPLE MUNICIPAL IMPOUND UNIT" Then
                    If TowAdminGlobal.Security_Level > 5 Then
                        ARCbtnDelete.Enabled = True
                        DRCbtnDelete.Enabled = True
                        PDCbtnDelete.Enabled = True
                        CCRbtnCommissionDelete.Enabled = True
                        LWObtnDelete.Enabled = True
                    Else
                        ARCbtnDelete.Enabled = False
                        DRCbtnDelete.Enabled = False
                        PDCbtnDelete.Enabled = False
                        CCRbtnCommissionDelete.Enabled = False
                        LWObtnDelete.Enabled = False
                    End If
                Else
                    ARCbtnDelete.Enabled = False
                    DRCbtnDelete.Enabled = False
                    PDCbtnDelete.Enabled = False
                    CCRbtnCommissionDelete.Enabled = False
                    LWObtnDelete.Enabled = False
                End If

            End If

        End If

        If TowAdminGlobal.NotExpired = False Then
        End If

        'The final process count at completion must equal SplashMax
        TowAdminGlobal.SplashProgress = 100
        TowAdminGlobal.AppendSB("End Loading Dataset")
        ' Matching decrement for the increment at the top. When this form was the outermost loader
        ' the count returns to 0, WorkingBit is cleared and the runner reference dropped; when
        ' another load was already running, the count stays positive and the runner keeps going.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            'If this is the last subform then reset the X var, release the Background process and allow garbage collection
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            backgroundRunner = Nothing
            GC.Collect()
        End If
        ' Pressing Enter triggers the Cancel button, which just closes the form; changes are
        ' written by the separate dialog forms, not here.
        Me.AcceptButton = Me.btnCancel
        TowAdminGlobal.SubFormLoading = False
        TowAdminGlobal.NoEvents = False
        TowAdminGlobal.LogGSB()
        ' DBLockedFail is set by a loader when the user declined to keep waiting or a non-lock
        ' error occurred. The form closes only after the counters and event flags above are
        ' restored, so the shared flags are already reset when it closes.
        If TowAdminGlobal.DBLockedFail = True Then Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the type 1 report-code list from DS_tbl_REPORT_CODES1. Each row becomes an item
    ''' whose Text is REPORT_CODES_ID, with code and description as sub-items; the Edit and Delete
    ''' handlers rely on that Text being the ID. With zero rows the list is simply left empty.
    ''' Called from a button click with the count at 0, its own XProcessCount bracketing starts the
    ''' runner itself.
    ''' </summary>
    Private Sub FillARCListView()
        Dim ListViewPos As Integer = 0
        Dim ListViewMaxItems As Integer
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim backgroundRunner As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            backgroundRunner.Start()
        End If
        ' The row count comes from the binding manager while rows are read by index from the typed
        ' table, so both must describe the same rows in the same order.
        Me.BindingContext(DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES").Position() = 0
        ListViewMaxItems = Me.BindingContext(DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES").Count
        ' Clearing first keeps the item index equal to ListViewPos, so Items(ListViewPos) below is
        ' always the item just added.
        ARClvwCodeView.Items.Clear()
        Do While ListViewPos < ListViewMaxItems
            ARClvwCodeView.Items.Add(Me.DS_tbl_REPORT_CODES1.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_ID.ToString)
            ARClvwCodeView.Items(ListViewPos).SubItems.Add(Me.DS_tbl_REPORT_CODES1.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_CODE.ToString)
            ARClvwCodeView.Items(ListViewPos).SubItems.Add(Me.DS_tbl_REPORT_CODES1.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_DESCRIPTION.ToString)
            ListViewPos += 1
            ' Keeps the binding position in step with the row the loop has reached.
            Me.BindingContext(DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES").Position() = ListViewPos
        Loop
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            backgroundRunner = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Same as FillARCListView but for type 2 rows in DS_tbl_REPORT_CODES2 and DRClvwCodeView.
    ''' </summary>
    Private Sub FillDRCListView()
        Dim ListViewPos As Integer = 0
        Dim ListViewMaxItems As Integer
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim backgroundRunner As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            backgroundRunner.Start()
        End If

        Me.BindingContext(DS_tbl_REPORT_CODES2, "tbl_REPORT_CODES").Position() = 0
        ListViewMaxItems = Me.BindingContext(DS_tbl_REPORT_CODES2, "tbl_REPORT_CODES").Count
        DRClvwCodeView.Items.Clear()
        Do While ListViewPos < ListViewMaxItems
            DRClvwCodeView.Items.Add(Me.DS_tbl_REPORT_CODES2.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_ID.ToString)
            DRClvwCodeView.Items(ListViewPos).SubItems.Add(Me.DS_tbl_REPORT_CODES2.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_CODE.ToString)
            DRClvwCodeView.Items(ListViewPos).SubItems.Add(Me.DS_tbl_REPORT_CODES2.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_DESCRIPTION.ToString)
            ListViewPos += 1
            Me.BindingContext(DS_tbl_REPORT_CODES2, "tbl_REPORT_CODES").Position() = ListViewPos
        Loop
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            backgroundRunner = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for type 3 rows (DS_tbl_REPORT_CODES3 into PDClvwCodeView); this loop does not
    ''' move the binding position, which stays at row 0 after the fill.
    ''' </summary>
    Private Sub FillPDCListView()
        Dim ListViewPos As Integer = 0
        Dim ListViewMaxItems As Integer
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim backgroundRunner As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            backgroundRunner.Start()
        End If

        Me.BindingContext(DS_tbl_REPORT_CODES3, "tbl_REPORT_CODES").Position() = 0
        ListViewMaxItems = Me.BindingContext(DS_tbl_REPORT_CODES3, "tbl_REPORT_CODES").Count
        PDClvwCodeView.Items.Clear()
        Do While ListViewPos < ListViewMaxItems
            PDClvwCodeView.Items.Add(Me.DS_tbl_REPORT_CODES3.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_ID.ToString)
            PDClvwCodeView.Items(ListViewPos).SubItems.Add(Me.DS_tbl_REPORT_CODES3.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_CODE.ToString)
            PDClvwCodeView.Items(ListViewPos).SubItems.Add(Me.DS_tbl_REPORT_CODES3.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_DESCRIPTION.ToString)
            ListViewPos += 1
        Loop
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            backgroundRunner = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for type 4 rows (DS_tbl_REPORT_CODES4 into LWOlvwCodeView), also leaving the
    ''' binding position at row 0.
    ''' </summary>
    Private Sub FillLWOListView()
        Dim ListViewPos As Integer = 0
        Dim ListViewMaxItems As Integer
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim backgroundRunner As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            backgroundRunner.Start()
        End If

        Me.BindingContext(DS_tbl_REPORT_CODES4, "tbl_REPORT_CODES").Position() = 0
        ListViewMaxItems = Me.BindingContext(DS_tbl_REPORT_CODES4, "tbl_REPORT_CODES").Count
        LWOlvwCodeView.Items.Clear()
        Do While ListViewPos < ListViewMaxItems
            LWOlvwCodeView.Items.Add(Me.DS_tbl_REPORT_CODES4.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_ID.ToString)
            LWOlvwCodeView.Items(ListViewPos).SubItems.Add(Me.DS_tbl_REPORT_CODES4.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_CODE.ToString)
            LWOlvwCodeView.Items(ListViewPos).SubItems.Add(Me.DS_tbl_REPORT_CODES4.tbl_REPORT_CODES(ListViewPos).REPORT_CODES_DESCRIPTION.ToString)
            ListViewPos += 1
        Loop
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            backgroundRunner = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Fills the commission list from DS_tbl_COMMISSION_RATE1. The item Text is COMMISSION_RATE_ID,
    ''' which the commission Edit and Delete handlers read back.
    ''' </summary>
    Private Sub FillCCRListView()
        Dim ListViewPos As Integer = 0
        Dim ListViewMaxItems As Integer
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim backgroundRunner As New ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            backgroundRunner.Start()
        End If

        Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Position() = 0
        ListViewMaxItems = Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count
        CCRlvwCommission.Items.Clear()
        Do While ListViewPos < ListViewMaxItems
            CCRlvwCommission.Items.Add(Me.DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE(ListViewPos).COMMISSION_RATE_ID.ToString)
            ' The rate is shown with a percent sign appended to its string form, e.g. a stored 15
            ' appears as 15%; only the displayed text changes, not the data.
            CCRlvwCommission.Items(ListViewPos).SubItems.Add(Me.DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE(ListViewPos).COMMISSION_RATE_RATE.ToString + "%")
            CCRlvwCommission.Items(ListViewPos).SubItems.Add(Me.DS_tbl_COMMISSION_RATE1.tbl_COMMISSION_RATE(ListViewPos).COMMISSION_RATE_DESCRIPTION.ToString)
            ListViewPos += 1
        Loop
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            backgroundRunner = Nothing
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Add and edit share the ReportCodeAddEdit dialog, and the request reaches it only through
    ''' TowAdminGlobal fields, which are all set before the dialog is created. ReportCodeType 1
    ''' selects the first report-code type, AddReportCode True marks a new record, and a WHERE
    ''' clause on ID 0 is handed over as ReportCodeSQL.
    ''' </summary>
    Private Sub ARCbtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARCbtnAdd.Click
        TowAdminGlobal.ReportCodeType = 1
        TowAdminGlobal.AddReportCode = True
        TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = 0"
        Dim FormRCAddEdit As New ReportCodeAddEdit()
        ' ShowDialog blocks until the dialog closes, so the reload below sees whatever the dialog
        ' wrote. The reload refreshes all four report-code datasets, but only this tab's list is
        ' rebuilt.
        FormRCAddEdit.ShowDialog(Me)
        Load_tbl_REPORT_CODES()
        FillARCListView()
    End Sub

    Private Sub ARCbtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARCbtnEdit.Click
        ' Exactly one selection is required; none or several both show the prompt instead of
        ' opening the dialog.
        If ARClvwCodeView.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 1
            TowAdminGlobal.AddReportCode = False
            ' The item Text is the row's REPORT_CODES_ID (see FillARCListView), so selecting ID 42
            ' yields " WHERE REPORT_CODES_ID = 42".
            TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = " + ARClvwCodeView.SelectedItems(0).Text
            Dim FormRCAddEdit As New ReportCodeAddEdit()
            FormRCAddEdit.ShowDialog(Me)
            Load_tbl_REPORT_CODES()
            FillARCListView()
        Else
            MsgBox("Please select a Report Code to modify", MsgBoxStyle.OkOnly, "Edit Report Code")
        End If
    End Sub

    ''' <summary>
    ''' Delete uses the separate ReportCodeDelete dialog but the same three global fields, with
    ''' AddReportCode False and the selected ID in ReportCodeSQL, then reloads and refills the list
    ''' whether or not anything was deleted.
    ''' </summary>
    Private Sub ARCbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARCbtnDelete.Click
        If ARClvwCodeView.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 1
            TowAdminGlobal.AddReportCode = False
            TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = " + ARClvwCodeView.SelectedItems(0).Text
            Dim FormRCDelete As New ReportCodeDelete()
            FormRCDelete.ShowDialog(Me)
            Load_tbl_REPORT_CODES()
            FillARCListView()
        Else
            MsgBox("Please select a Report Code to delete", MsgBoxStyle.OkOnly, "Delete Report Code")
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the first add handler with ReportCodeType 2, refreshing DRClvwCodeView
    ''' afterwards.
    ''' </summary>
    Private Sub DRCbtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRCbtnAdd.Click
        TowAdminGlobal.ReportCodeType = 2
        TowAdminGlobal.AddReportCode = True
        TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = 0"
        Dim FormRCAddEdit As New ReportCodeAddEdit()
        FormRCAddEdit.ShowDialog(Me)
        Load_tbl_REPORT_CODES()
        FillDRCListView()
    End Sub

    ''' <summary>
    ''' Edit for type 2 codes; the WHERE clause is built from the selected item's ID text.
    ''' </summary>
    Private Sub DRCbtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRCbtnEdit.Click
        If DRClvwCodeView.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 2
            TowAdminGlobal.AddReportCode = False
            TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = " + DRClvwCodeView.SelectedItems(0).Text
            Dim FormRCAddEdit As New ReportCodeAddEdit()
            FormRCAddEdit.ShowDialog(Me)
            Load_tbl_REPORT_CODES()
            FillDRCListView()

        Else
            MsgBox("Please select a Report Code to modify", MsgBoxStyle.OkOnly, "Edit Report Code")
        End If
    End Sub

    ''' <summary>
    ''' Delete for type 2 codes through ReportCodeDelete, followed by a reload of the datasets and a
    ''' refill of DRClvwCodeView.
    ''' </summary>
    Private Sub DRCbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DRCbtnDelete.Click
        If DRClvwCodeView.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 2
            TowAdminGlobal.AddReportCode = False
            TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = " + DRClvwCodeView.SelectedItems(0).Text
            Dim FormRCDelete As New ReportCodeDelete()
            FormRCDelete.ShowDialog(Me)
            Load_tbl_REPORT_CODES()
            FillDRCListView()
        Else
            MsgBox("Please select a Report Code to delete", MsgBoxStyle.OkOnly, "Delete Report Code")
        End If

    End Sub

    ''' <summary>
    ''' Add for type 3 codes; same global hand-off with ReportCodeType 3.
    ''' </summary>
    Private Sub PDCbtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDCbtnAdd.Click
        TowAdminGlobal.ReportCodeType = 3
        TowAdminGlobal.AddReportCode = True
        TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = 0"
        Dim FormRCAddEdit As New ReportCodeAddEdit()
        FormRCAddEdit.ShowDialog(Me)
        Load_tbl_REPORT_CODES()
        FillPDCListView()
    End Sub

    ''' <summary>
    ''' Edit for type 3 codes, keyed on the selected PDClvwCodeView item's ID text.
    ''' </summary>
    Private Sub PDCbtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDCbtnEdit.Click
        If PDClvwCodeView.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 3
            TowAdminGlobal.AddReportCode = False
            TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = " + PDClvwCodeView.SelectedItems(0).Text
            Dim FormRCAddEdit As New ReportCodeAddEdit()
            FormRCAddEdit.ShowDialog(Me)
            Load_tbl_REPORT_CODES()
            FillPDCListView()

        Else
            MsgBox("Please select a Report Code to modify", MsgBoxStyle.OkOnly, "Edit Report Code")
        End If
    End Sub

    ''' <summary>
    ''' Delete for type 3 codes, followed by a reload and a refill of PDClvwCodeView.
    ''' </summary>
    Private Sub PDCbtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PDCbtnDelete.Click
        If PDClvwCodeView.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 3
            TowAdminGlobal.AddReportCode = False
            TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = " + PDClvwCodeView.SelectedItems(0).Text
            Dim FormRCDelete As New ReportCodeDelete()
            FormRCDelete.ShowDialog(Me)
            Load_tbl_REPORT_CODES()
            FillPDCListView()
        Else
            MsgBox("Please select a Report Code to delete", MsgBoxStyle.OkOnly, "Delete Report Code")
        End If

    End Sub

    ''' <summary>
    ''' Add for type 4 codes; same global hand-off with ReportCodeType 4.
    ''' </summary>
    Private Sub LWObtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LWObtnAdd.Click
        TowAdminGlobal.ReportCodeType = 4
        TowAdminGlobal.AddReportCode = True
        TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = 0"
        Dim FormRCAddEdit As New ReportCodeAddEdit()
        FormRCAddEdit.ShowDialog(Me)
        Load_tbl_REPORT_CODES()
        FillLWOListView()
    End Sub

    ''' <summary>
    ''' Edit for type 4 codes, keyed on the selected LWOlvwCodeView item's ID text.
    ''' </summary>
    Private Sub LWObtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LWObtnEdit.Click
        If LWOlvwCodeView.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 4
            TowAdminGlobal.AddReportCode = False
            TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = " + LWOlvwCodeView.SelectedItems(0).Text
            Dim FormRCAddEdit As New ReportCodeAddEdit()
            FormRCAddEdit.ShowDialog(Me)
            Load_tbl_REPORT_CODES()
            FillLWOListView()

        Else
            MsgBox("Please select a Report Code to modify", MsgBoxStyle.OkOnly, "Edit Report Code")
        End If
    End Sub

    ''' <summary>
    ''' Delete for type 4 codes, followed by a reload and a refill of LWOlvwCodeView.
    ''' </summary>
    Private Sub LWObtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LWObtnDelete.Click
        If LWOlvwCodeView.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 4
            TowAdminGlobal.AddReportCode = False
            TowAdminGlobal.ReportCodeSQL = " WHERE REPORT_CODES_ID = " + LWOlvwCodeView.SelectedItems(0).Text
            Dim FormRCDelete As New ReportCodeDelete()
            FormRCDelete.ShowDialog(Me)
            Load_tbl_REPORT_CODES()
            FillLWOListView()
        Else
            MsgBox("Please select a Report Code to delete", MsgBoxStyle.OkOnly, "Delete Report Code")
        End If

    End Sub

    ''' <summary>
    ''' Commission rates reuse the same dialogs with ReportCodeType 101 marking the commission table
    ''' instead of a report-code type. For an add, ReportCodeSQL is set to an empty string rather
    ''' than an ID-0 clause; afterwards only the commission dataset is reloaded.
    ''' </summary>
    Private Sub CCRbtnCommissionAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCRbtnCommissionAdd.Click
        TowAdminGlobal.ReportCodeType = 101
        TowAdminGlobal.AddReportCode = True
        TowAdminGlobal.ReportCodeSQL = ""
        Dim FormRCAddEdit As New ReportCodeAddEdit()
        FormRCAddEdit.ShowDialog(Me)
        Load_tbl_COMMISSION_RATE()
        FillCCRListView()
    End Sub

    Private Sub CCRbtnCommissionEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCRbtnCommissionEdit.Click
        If CCRlvwCommission.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 101
            TowAdminGlobal.AddReportCode = False
            ' The filter here targets COMMISSION_RATE_ID, taken from the commission list item's
            ' Text.
            TowAdminGlobal.ReportCodeSQL = " WHERE COMMISSION_RATE_ID = " + CCRlvwCommission.SelectedItems(0).Text
            Dim FormRCAddEdit As New ReportCodeAddEdit()
            FormRCAddEdit.ShowDialog(Me)
            Load_tbl_COMMISSION_RATE()
            FillCCRListView()

        Else
            MsgBox("Please select a Commission Rate to modify", MsgBoxStyle.OkOnly, "Edit Commission Rate")
        End If
    End Sub

    ''' <summary>
    ''' Delete for a commission rate through ReportCodeDelete; only the commission dataset is
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub CCRbtnCommissionDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CCRbtnCommissionDelete.Click
        If CCRlvwCommission.SelectedItems.Count = 1 Then
            TowAdminGlobal.ReportCodeType = 101
            TowAdminGlobal.AddReportCode = False
            TowAdminGlobal.ReportCodeSQL = " WHERE COMMISSION_RATE_ID = " + CCRlvwCommission.SelectedItems(0).Text
            Dim FormRCDelete As New ReportCodeDelete()
            FormRCDelete.ShowDialog(Me)
            Load_tbl_COMMISSION_RATE()
            FillCCRListView()
        Else
            MsgBox("Please select a Commission Rate to delete", MsgBoxStyle.OkOnly, "Edit Commission Rate")
        End If
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form without writing anything further to the database.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads all four report-code types into their own datasets, retrying while the database
    ''' reports a lock. On return DBLockedProceed is True after a successful load and False if the
    ''' user stopped waiting or another error occurred, in which cases DBLockedFail is True.
    ''' Non-lock errors do not reach the caller: they are logged, rethrown to the outer Catch and
    ''' shown in a message box.
    ''' </summary>
    Private Sub Load_tbl_REPORT_CODES()
        Try
            ' Arms the shared retry state: zero retries so far, proceed allowed, loop entered, no
            ' failure recorded.
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked = True
                Try
                    Dim InactiveProfile As String = ""
                    ' With Show Inactive checked no filter is added, so both active and inactive
                    ' codes load; otherwise inactive rows are excluded.
                    If chkShowInactive.Checked = True Then
                        InactiveProfile = ""
                    Else
                        ' The boolean literal depends on the database type: "SQL" compares with 0,
                        ' while "MDE" and any other value compare with FALSE.
                        Select Case TowAdminGlobal.SQL_DatabaseType
                            Case "MDE"
                                InactiveProfile = " AND (REPORT_CODES_INACTIVE = FALSE)"
                            Case "SQL"
                                InactiveProfile = " AND (REPORT_CODES_INACTIVE = 0)"
                            Case Else
                                InactiveProfile = " AND (REPORT_CODES_INACTIVE = FALSE)"
                        End Select
                    End If
                    If OleDbConnection1.State = ConnectionState.Closed Then
                        OleDbConnection1.Open()
                    End If
                    ' One adapter serves all four datasets by swapping its CommandText before each
                    ' Fill. The queries differ only in REPORT_CODES_TYPE (1 to 4) and share the
                    ' same inactive filter; these type numbers match the ReportCodeType values the
                    ' button handlers set.
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE (REPORT_CODES_TYPE = 1)" + InactiveProfile
                    ' Clearing before each Fill means a reload replaces the rows from an earlier
                    ' call instead of adding to them.
                    DS_tbl_REPORT_CODES1.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES1)
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE (REPORT_CODES_TYPE = 2)" + InactiveProfile
                    DS_tbl_REPORT_CODES2.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES2)
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE (REPORT_CODES_TYPE = 3)" + InactiveProfile
                    DS_tbl_REPORT_CODES3.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES3)
                    DA_tbl_REPORT_CODES.SelectCommand.CommandText = "SELECT REPORT_CODES_CODE, REPORT_CODES_DESCRIPTION, REPORT_CODES_ID, REPORT_CODES_INACTIVE, REPORT_CODES_TYPE FROM tbl_REPORT_CODES WHERE (REPORT_CODES_TYPE = 4)" + InactiveProfile
                    DS_tbl_REPORT_CODES4.Clear()
                    DA_tbl_REPORT_CODES.Fill(DS_tbl_REPORT_CODES4)
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Reaching here means all four fills succeeded, which ends the retry loop.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' DBException decides from the message text whether the error counts as a
                    ' lock; only those are retried, and everything else goes to the failure
                    ' branch.
                    If TowAdminGlobal.DBException(ex.Message.ToString()) = True Then
                        ' Retry trace: DBLockedRetry starts at 0, and each lock failure logs
                        ' "Retry n of 5" with n equal to the count plus 1 before incrementing, so
                        ' failures one to five log retries 1 to 5. The sixth failure sees 5 and
                        ' asks the user. No stops the loop with DBLockedFail set; Yes resets the
                        ' count to 0 and a new cycle of five begins.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            'Retry 5 times, then prompt
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        ' False here only after the user answered No, which skips the wait so the
                        ' loop can end.
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " + CType(TowAdminGlobal.DBLockedRetry + 1, String) + " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Spins until DBLockedPause is set to False by code outside this
                            ' method, then re-arms it so the next failure waits again.
                            Do While TowAdminGlobal.DBLockedPause = True
                                'Stalling until pause is lifted
                            Loop
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Non-lock errors mark the load as failed and stop the loop; the rethrow
                        ' still runs the Finally below and then lands in this method's outer
                        ' Catch.
                        TowAdminGlobal.AppendSB(Me.Name.ToString + ": " + "Load_tbl_DISPATCH" + " (1)")
                        TowAdminGlobal.AppendSB("Message: " + ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    ' Runs after every attempt, success or failure, so the connection is closed
                    ' between retries; the next attempt reopens it.
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Restores the shared lock flags to their armed state for the next database call,
            ' including DBLockedPause so the next wait blocks again.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' Catches the rethrown non-lock error. SplashPause and ProcessingPause are held True
            ' only while the error dialog is shown, and DBLockedProceed is already False, so the
            ' Load handler skips the commission load and the list fills.
            TowAdminGlobal.AppendSB(Me.Name.ToString + ": " + "Load_tbl_DISPATCH" + " (2)")
            TowAdminGlobal.AppendSB("Message: " + ex.Message)
            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " + ControlChars.CrLf + ControlChars.CrLf + ex.Message + ControlChars.CrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Same retry scheme as Load_tbl_REPORT_CODES for the commission table, with the column list
    ''' supplied by FieldList_tbl_COMMISSION_RATE.
    ''' </summary>
    Private Sub Load_tbl_COMMISSION_RATE()
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked = True
                Try
                    DA_tbl_COMMISSION_RATE.SelectCommand.CommandText = "SELECT " + TowAdminGlobal.FieldList_tbl_COMMISSION_RATE() + " FROM tbl_COMMISSION_RATE"
                    ' When CheckDBConnection returns False, a plain exception is thrown so it
                    ' reaches the same Catch as a driver error; DBException then decides from its
                    ' message whether to treat it as a lock and retry.
                    If TowAdminGlobal.CheckDBConnection(True) = True Then
                        If OleDbConnection1.State = ConnectionState.Closed Then
                            OleDbConnection1.Open()
                        End If
                        ' No inactive filter is applied to commission rates, so chkShowInactive
                        ' has no effect on this list.
                        DS_tbl_COMMISSION_RATE1.Clear()
                        DA_tbl_COMMISSION_RATE.Fill(DS_tbl_COMMISSION_RATE1)
                    Else
                        Dim DBException As New System.Exception("Database is in use; LocalStack:" + Me.Name + ": LoadDS")
                        Throw DBException
                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Ends the retry loop after a successful fill.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    ' Same lock handling as the report-code loader: five logged retries, then a
                    ' prompt; No sets DBLockedFail and ends the loop, Yes restarts the count.
                    If TowAdminGlobal.DBException(ex.Message.ToString()) = True Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            'Retry 5 times, then prompt
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " + CType(TowAdminGlobal.DBLockedRetry + 1, String) + " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Waits until DBLockedPause is cleared elsewhere before the next
                            ' attempt.
                            Do While TowAdminGlobal.DBLockedPause = True
                                'Stalling until pause is lifted
                            Loop
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        ' Non-lock error: flags the failure and rethrows to the outer Catch, which
                        ' shows it to the user.
                        TowAdminGlobal.AppendSB(Me.Name.ToString + ": " + "Load_COMMISSION_RATE")
                        TowAdminGlobal.AppendSB("Message: " + ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            ' Re-arms the shared lock flags for the next database call.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString + ": " + "Load_COMMISSION_RATE")
            TowAdminGlobal.AppendSB("Message: " + ex.Message)
            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " + ControlChars.CrLf + ControlChars.CrLf + ex.Message + ControlChars.CrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes pending commission-rate changes back to the database with the same lock-retry loop as
    ''' the loaders. Only changed rows are sent, and on success the dataset is marked unchanged so a
    ''' second call finds nothing to send.
    ''' </summary>
    Private Sub Save_tbl_COMMISSION_RATE()
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked = True
                Try
                    ' Commits any edit still open in the bound controls so that it is included in
                    ' GetChanges.
                    Me.BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").EndCurrentEdit()
                    Dim SaveDS As DS_tbl_COMMISSION_RATE = New DS_tbl_COMMISSION_RATE
                    SaveDS = CType(DS_tbl_COMMISSION_RATE1.GetChanges(), DS_tbl_COMMISSION_RATE)
                    ' GetChanges returns Nothing when no row was added, modified or deleted; the
                    ' method then counts as a success without touching the database.
                    If SaveDS Is Nothing Then
                        ' nothing to save
                    Else
                        Try
                            If TowAdminGlobal.CheckDBConnection(True) = True Then
                                If OleDbConnection1.State = ConnectionState.Closed Then
                                    OleDbConnection1.Open()
                                End If
                                ' Update sends the changed rows from the copy; Merge brings the
                                ' copy's rows back into the bound dataset and AcceptChanges then
                                ' marks every row unchanged. Without AcceptChanges the same rows
                                ' would appear in GetChanges again on the next save.
                                DA_tbl_COMMISSION_RATE.Update(SaveDS)
                                DS_tbl_COMMISSION_RATE1.Merge(SaveDS)
                                DS_tbl_COMMISSION_RATE1.AcceptChanges()
                            Else
                                Dim DBException As New System.Exception("Database is in use; LocalStack:" + Me.Name + ": SaveDS")
                                Throw DBException
                            End If
                        Catch Exp As Exception
                            ' Rethrows to the Catch of the retry loop, so lock errors raised
                            ' during Update are retried like load errors.
                            Throw Exp
                        Finally
                            ' Closes the connection after the update attempt; the outer Finally
                            ' also calls Close.
                            OleDbConnection1.Close()
                        End Try

                    End If
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    ' Also reached when there was nothing to save, ending the loop on the first
                    ' pass.
                    TowAdminGlobal.DBLocked = False
                Catch ex As Exception
                    If TowAdminGlobal.DBException(ex.Message.ToString()) = True Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            'Retry 5 times, then prompt
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True
                            Else
                                TowAdminGlobal.AppendSB("Yes")
                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If
                        If TowAdminGlobal.DBLockedProceed = True Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " + CType(TowAdminGlobal.DBLockedRetry + 1, String) + " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Waits for DBLockedPause to be released elsewhere, then re-arms it
                            ' before the next attempt.
                            Do While TowAdminGlobal.DBLockedPause = True
                                'Stalling until pause is lifted
                            Loop
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString + ": " + "Save_COMMISSION_RATE")
                        TowAdminGlobal.AppendSB("Message: " + ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try
            Loop
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' Shows the error after a non-lock failure has already been logged and flagged in
            ' DBLockedFail.
            TowAdminGlobal.AppendSB(Me.Name.ToString + ": " + "Save_COMMISSION_RATE")
            TowAdminGlobal.AppendSB("Message: " + ex.Message)
            TowAdminGlobal.AppendSB("Stack: " + ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " + ControlChars.CrLf + ControlChars.CrLf + ex.Message + ControlChars.CrLf + ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString + " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds only the four report-code lists when the inactive filter changes; commission rates
    ''' are not reloaded. The SubFormLoading test keeps this from running while the Load handler is
    ''' still setting up the form.
    ''' </summary>
    Private Sub chkShowInactive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowInactive.CheckedChanged
        If TowAdminGlobal.SubFormLoading = False Then
            ' The loader reads chkShowInactive itself, so the new checked state is already in
            ' effect when the queries run.
            Load_tbl_REPORT_CODES()
            FillARCListView()
            FillDRCListView()
            FillPDCListView()
            FillLWOListView()
        End If
    End Sub

End Class
