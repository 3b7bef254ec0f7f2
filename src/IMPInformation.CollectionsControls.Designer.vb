Partial Class IMPInformation
    Inherits System.Windows.Forms.Form

    Friend WithEvents STOlblDataReleaseWriteOff As System.Windows.Forms.Label
    Friend WithEvents STOlblDataAuctionWriteOff As System.Windows.Forms.Label
    Friend WithEvents MSCbtnEditComments As System.Windows.Forms.Button
    Friend WithEvents TOWtxtTaxRate2 As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand20 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents BILchkCollections As System.Windows.Forms.CheckBox
    Friend WithEvents BILlblCollectionsDate As System.Windows.Forms.Label
    Friend WithEvents BILbtnCollectionsDate As System.Windows.Forms.Button
    Friend WithEvents BILdtpCollectionsDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents STOlblAutoSetAuction As System.Windows.Forms.Label
    Friend WithEvents BILlblDataCollectionsDate As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents STOlblDataCollections As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_PRINT_MGR As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand27 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PRINT_MGR1 As TowAdmin.DS_tbl_PRINT_MGR
End Class
