Partial Class TRNInformation
    Inherits System.Windows.Forms.Form

    Friend WithEvents IMPlblCompanyNameData As System.Windows.Forms.Label
    Friend WithEvents IMPcboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents IMPbtnCancel As System.Windows.Forms.Button
    Friend WithEvents IMPbtnApply As System.Windows.Forms.Button
    Friend WithEvents DS_TRN_Charges1 As TowAdmin.DS_TRN_Charges
    Friend WithEvents DA_TRN_Charges As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DA_TRN_Payments As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_TRN_Payments1 As TowAdmin.DS_TRN_Payments
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand

    Friend WithEvents TOWpnlPickupDrop As System.Windows.Forms.Panel
    Friend WithEvents TOWpnlPickup As System.Windows.Forms.Panel
    Friend WithEvents TOWpnlDrop As System.Windows.Forms.Panel
    Friend WithEvents TOWgbxPickup As System.Windows.Forms.GroupBox
    Friend WithEvents TOWtxtPickupZip As System.Windows.Forms.TextBox
    Friend WithEvents TOWtxtPickupState As System.Windows.Forms.TextBox
    Friend WithEvents TOWlblPickupZip As System.Windows.Forms.Label
    Friend WithEvents TOWlblPickupState As System.Windows.Forms.Label
    Friend WithEvents TOWtxtPickupCity As System.Windows.Forms.TextBox
    Friend WithEvents TOWtxtPickupAddress As System.Windows.Forms.TextBox
    Friend WithEvents TOWtxtPickupLocation As System.Windows.Forms.TextBox
    Friend WithEvents TOWlblPickupCity As System.Windows.Forms.Label
    Friend WithEvents TOWlblPickupAddress As System.Windows.Forms.Label
    Friend WithEvents TOWlblPickupLocation As System.Windows.Forms.Label
    Friend WithEvents TOWgbxDrop As System.Windows.Forms.GroupBox
    Friend WithEvents TOWtxtDropZip As System.Windows.Forms.TextBox
    Friend WithEvents TOWtxtDropState As System.Windows.Forms.TextBox
    Friend WithEvents TOWlblDropZip As System.Windows.Forms.Label
    Friend WithEvents TOWlblDropState As System.Windows.Forms.Label
    Friend WithEvents TOWtxtDropCity As System.Windows.Forms.TextBox
    Friend WithEvents TOWtxtDropAddress As System.Windows.Forms.TextBox
    Friend WithEvents TOWtxtDropLocation As System.Windows.Forms.TextBox
    Friend WithEvents TOWlblDropCity As System.Windows.Forms.Label
    Friend WithEvents TOWlblDropAddress As System.Windows.Forms.Label
    Friend WithEvents TOWlblDropLocation As System.Windows.Forms.Label
    Friend WithEvents TOWtxtContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents TOWtxtContactName As System.Windows.Forms.TextBox
    Friend WithEvents TOWlblContactPhone As System.Windows.Forms.Label
    Friend WithEvents TOWlblContactName As System.Windows.Forms.Label
    Friend WithEvents TOWbtnDistance As System.Windows.Forms.Button
    Friend WithEvents txtDistanceCharged As System.Windows.Forms.TextBox
    Friend WithEvents txtDistanceTraveled As System.Windows.Forms.TextBox
    Friend WithEvents lblDistanceTraveled As System.Windows.Forms.Label
    Friend WithEvents BILlblData_DailyRate As System.Windows.Forms.Label
    Friend WithEvents BILlblData_HourlyRate As System.Windows.Forms.Label
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents TRNbtnSaveTemplate As System.Windows.Forms.Button
    Friend WithEvents TOWbtnDirections As System.Windows.Forms.Button
    Friend WithEvents TOWchkTestMsg As System.Windows.Forms.CheckBox


    Friend WithEvents DA_tbl_PROPERTY As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PROPERTY1 As TowAdmin.DS_tbl_PROPERTY
    Friend WithEvents DA_tbl_TRANSPORTS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents MSCchkCommission As CheckBox
    Friend WithEvents MSCgbxCallInfo As GroupBox
    Friend WithEvents MSCchkModifyTimes As CheckBox
    Friend WithEvents MSClblTimeNote2 As Label
    Friend WithEvents MSClblTimeDropAct As Label
    Friend WithEvents MSClblTimePickupAct As Label
    Friend WithEvents MSClblEstPickupTime As Label
End Class
