Partial Class IMPAVRReturn
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnSaveAdvertise As System.Windows.Forms.Button
    Friend WithEvents btnClearAdvertise As System.Windows.Forms.Button
    Friend WithEvents lblAuctionAdvertiseDate As System.Windows.Forms.Label
    Friend WithEvents lblAdvertiseDateData As System.Windows.Forms.Label
    Friend WithEvents dtpAdvertiseDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DS_tbl_DB_PARAMETERS1 As TowAdmin.DS_tbl_DB_PARAMETERS
    Friend WithEvents DA_tbl_WS_TOWWEB As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_WS_TOWWEB1 As TowAdmin.DS_tbl_WS_TOWWEB
    Friend WithEvents DA_tbl_DB_PARAMETERS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_WS_AUCTION_HISTORY1 As TowAdmin.DS_tbl_WS_AUCTION_HISTORY
    Friend WithEvents DA_tbl_WS_AUCTION_HISTORY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents chkPostToTowWeb As System.Windows.Forms.CheckBox
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblAuctionID As System.Windows.Forms.Label
    Friend WithEvents txtAuctionID As System.Windows.Forms.TextBox
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents DS_tbl_COMPANY_INFO1 As TowAdmin.DS_tbl_COMPANY_INFO
End Class
