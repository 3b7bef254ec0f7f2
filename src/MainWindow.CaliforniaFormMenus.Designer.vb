Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuEnvelopeWORASROC_SM As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWORABRR_SM As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWORAROR_SM As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWORALOR_SM As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnvelopeWORASROR_SM As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem52 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem53 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem54 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem55 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVINDecoder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUVIRPrint_WOA As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUVIRPrintroot As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUVIRroot As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUVIR_WOA As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents RESCALcalCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents mnuConfigurationManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAccountManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPropertyManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBillingStatement As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRestore As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents DA_Lien_CA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Lien_CA1 As TowAdmin.DS_Lien_CA
    Friend WithEvents IMPlblSalvageValueData As System.Windows.Forms.Label
    Friend WithEvents IMPlblEngineNumberData As System.Windows.Forms.Label
    Friend WithEvents INVlvwLienStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents IMPlvwLienStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuStateNotices As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCAImpoundFormsPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCAImpoundForms As System.Windows.Forms.MenuItem
    Friend WithEvents mnuINF1126Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuINF70Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG168Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG168APrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG256Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG280Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG656Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG659Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREGPrint668 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG684Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG686Print As System.Windows.Forms.MenuItem
    Friend WithEvents mnuINF1126 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuINF70 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG168 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG168A As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG256 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG280 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG656 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuREG659 As System.Windows.Forms.MenuItem

End Class
