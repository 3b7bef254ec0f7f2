Partial Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    Friend WithEvents DS_tbl_VERSIONS1 As DS_tbl_VERSIONS
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents RadPdfViewer1 As Telerik.WinControls.UI.RadPdfViewer
    Friend WithEvents RadPdfViewerNavigator1 As Telerik.WinControls.UI.RadPdfViewerNavigator

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DS_Print_NOI1 As DS_Print_NOI
    Friend WithEvents DS_Print_NOCAS1 As DS_Print_NOCAS
    Friend WithEvents DS_Print_AVR1 As DS_Print_AVR
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Print_Update_Impounds1 As DS_Print_Update_Impounds
    Friend WithEvents lblNOIInvoice As System.Windows.Forms.Label
    Friend WithEvents lblNOIDate As System.Windows.Forms.Label
    Friend WithEvents lblNOCASInvoice As System.Windows.Forms.Label
    Friend WithEvents lblAVRInvoice As System.Windows.Forms.Label
    Friend WithEvents lblAVRDate As System.Windows.Forms.Label
    Friend WithEvents lblNOCASDate As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents DA_Print_Data As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_IMP_Print_Charges1 As DS_IMP_Print_Charges
    Friend WithEvents DS_IMP_Print_Data1 As DS_IMP_Print_Data
    Friend WithEvents DA_TRN_Print_Data As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_TRN_Print_Data1 As DS_TRN_Print_Data
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DA_tbl_VERSIONS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Print_Renewal1 As DS_Print_Renewal
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_DSP_Details1 As DS_DSP_Details
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents DS_IMP_Print_Data2 As TowAdmin.DS_IMP_Print_Data
    Friend WithEvents DS_TRN_Print_Data2 As TowAdmin.DS_TRN_Print_Data
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Company_Info1 As DS_Company_Info
    Friend WithEvents DA_tbl_INTERESTED_PARTIES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_LIEN_CA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_LIEN_CA1 As DS_tbl_LIEN_CA
    Friend WithEvents DA_tbl_PRINT_CONFIG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PRINT_CONFIG1 As DS_tbl_PRINT_CONFIG
    Friend WithEvents DA_tbl_PROPERTY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DA_tbl_BILLING As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_BILLING1 As DS_tbl_BILLING
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PROPERTY1 As DS_tbl_PROPERTY
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DA_qry_IMPOUND_PRINT_DATA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand19 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_qry_IMPOUND_PRINT_DATA1 As DS_qry_IMPOUND_PRINT_DATA
End Class
