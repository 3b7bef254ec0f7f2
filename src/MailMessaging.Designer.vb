Partial Class MailMessaging
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents splBase1Base2 As System.Windows.Forms.Splitter
    Friend WithEvents pnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents btnTransportInfo As System.Windows.Forms.Button
    Friend WithEvents btnImpoundInfo As System.Windows.Forms.Button
    Friend WithEvents btnDispatchInfo As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblCharCount As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents lblRecipient As System.Windows.Forms.Label
    Friend WithEvents rad3rdPartyPaging As System.Windows.Forms.RadioButton
    Friend WithEvents radTALVETIAPaging As System.Windows.Forms.RadioButton
    Friend WithEvents lblLoadData As System.Windows.Forms.Label
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents cboRecipient As System.Windows.Forms.ComboBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtRecipient As System.Windows.Forms.TextBox
    Friend WithEvents OleDbDataAdapter7 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Employee_Info1 As TowAdmin.DS_Employee_Info
    Friend WithEvents lblDataEmployeeTextNumber As System.Windows.Forms.Label
    Friend WithEvents OleDbDataAdapter8 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_TXTMSG1 As TowAdmin.DS_TXTMSG
    Friend WithEvents mnuViewHistory As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents DA_tbl_TRANSPORTS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TRANSPORTS1 As TowAdmin.DS_tbl_TRANSPORTS
    Friend WithEvents DA_tbl_DISPATCH As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_DISPATCH1 As TowAdmin.DS_tbl_DISPATCH
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
End Class
