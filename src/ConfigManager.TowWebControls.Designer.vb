Partial Class ConfigManager
    Inherits System.Windows.Forms.Form

    Friend WithEvents COMchkEnableTowWeb As System.Windows.Forms.CheckBox
    Friend WithEvents COMchkEnableTowDispatch As System.Windows.Forms.CheckBox
    Friend WithEvents COMlblAuctionLocation As System.Windows.Forms.Label
    Friend WithEvents COMlblAuctionAddress As System.Windows.Forms.Label
    Friend WithEvents COMlblAuctionCity As System.Windows.Forms.Label
    Friend WithEvents COMlblAuctionState As System.Windows.Forms.Label
    Friend WithEvents COMlblAuctionZip As System.Windows.Forms.Label
    Friend WithEvents COMlblAuctionPhone As System.Windows.Forms.Label
    Friend WithEvents COMlblAuctionCounty As System.Windows.Forms.Label
    Friend WithEvents COMlblCompanyName As System.Windows.Forms.Label
    Friend WithEvents COMchkTowWebMember As System.Windows.Forms.CheckBox
    Friend WithEvents COMlblTowWebMemberID As System.Windows.Forms.Label
    Friend WithEvents COMtxtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents COMtxtAuctionAddress As System.Windows.Forms.TextBox
    Friend WithEvents COMtxtAuctionCity As System.Windows.Forms.TextBox
    Friend WithEvents COMtxtAuctionState As System.Windows.Forms.TextBox
    Friend WithEvents COMtxtAuctionZip As System.Windows.Forms.TextBox
    Friend WithEvents COMtxtAuctionCounty As System.Windows.Forms.TextBox
    Friend WithEvents COMtxtAuctionPhone As System.Windows.Forms.TextBox
    Friend WithEvents COMtxtTowWebMemberID As System.Windows.Forms.TextBox
    Friend WithEvents COMbtnTowWebSave As System.Windows.Forms.Button
    Friend WithEvents COMbtn16235 As System.Windows.Forms.Button
    Friend WithEvents COMpnlBase2011 As System.Windows.Forms.Panel
    Friend WithEvents COMpnlBase2012 As System.Windows.Forms.Panel
    Friend WithEvents COMpnlBase2021 As System.Windows.Forms.Panel
    Friend WithEvents COMpnlBase2022 As System.Windows.Forms.Panel
    Friend WithEvents DA_tbl_WS_TOWWEB As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_WS_TOWWEB1 As TowAdmin.DS_tbl_WS_TOWWEB
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_DB_PARAMETERS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_DB_PARAMETERS1 As TowAdmin.DS_tbl_DB_PARAMETERS
End Class
