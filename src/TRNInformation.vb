' Declares the state of a Windows Forms window: one OLE DB connection, several OleDbDataAdapter
' objects with some of their OleDbCommand objects, the typed dataset instances an adapter can fill
' or update, two timers, and the controls placed on a panel that holds a tab control. Every
' component and control field is declared WithEvents, so a method of this class can handle its
' events through a Handles clause. The adapters give the data path (adapter commands run over an
' OLE DB connection and move rows in and out of the typed datasets), while the controls are the
' visible surface. The single plain Boolean field is the only non-component state declared here.
Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-instance Boolean flag; as a field it starts as False until some code assigns it.
    ''' </summary>
    Private lclShowBilling As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' OLE DB connection object; OleDbCommand objects execute over a connection, and a data adapter
    ''' opens and closes a closed connection itself around Fill and Update.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DS_tbl_TRANSPORTS1 As DS_tbl_TRANSPORTS
    Friend WithEvents DS_IMP_Court_Info1 As DS_IMP_Court_Info
    Friend WithEvents DS_Linked_Files1 As DS_Linked_Files
    Friend WithEvents DA_IMP_Billing_Data As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DA_Agency_Info As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Select command object; an adapter runs its SelectCommand during Fill to load rows into a
    ''' dataset table.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_IMP_Agency_Info1 As DS_IMP_Agency_Info
    Friend WithEvents DS_IMP_Billing_Data1 As DS_IMP_Billing_Data
    Friend WithEvents DA_Employee_Info As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_Court_Info As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_IMP_Employee_Info1 As DS_IMP_Employee_Info
    Friend WithEvents DA_Agent_Info As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_IMP_Agent_Info1 As DS_IMP_Agent_Info
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so Tick handlers can touch the controls
    ''' below directly.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents DS_IMP_Truck_Info1 As DS_IMP_Truck_Info
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Declared next to delete, insert, select and update commands, the set an adapter needs for
    ''' Update to write added, changed and deleted rows back.
    ''' </summary>
    Friend WithEvents DA_Linked_Files As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_Truck_Info As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents IMPpnlBase1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Hosts the tab pages declared below, TPTowInfo and TPVehicleInfo, each of which holds its own
    ''' panel of controls.
    ''' </summary>
    Friend WithEvents IMPtbcMain As System.Windows.Forms.TabControl
    Friend WithEvents TPTowInfo As System.Windows.Forms.TabPage
    Friend WithEvents TOWpnlInfo As System.Windows.Forms.Panel
    Friend WithEvents TOWlblAgentNameData As System.Windows.Forms.Label
    Friend WithEvents TOWlblCourtNameData As System.Windows.Forms.Label
    Friend WithEvents TOWlblTruckNumberData As System.Windows.Forms.Label
    Friend WithEvents TOWlblTruckNumber As System.Windows.Forms.Label
    Friend WithEvents TOWlblDriverNameData As System.Windows.Forms.Label
    Friend WithEvents TOWlblDriverName As System.Windows.Forms.Label
    Friend WithEvents TOWlblDailyRateData As System.Windows.Forms.Label
    Friend WithEvents TOWlblHourlyRateData As System.Windows.Forms.Label
    Friend WithEvents TOWlblAgencyNameData As System.Windows.Forms.Label
    Friend WithEvents TOWlblDispatchCallNumber As System.Windows.Forms.Label
    Friend WithEvents TOWtxtDispatchCallNumber As System.Windows.Forms.TextBox
    Friend WithEvents TOWlblTruck As System.Windows.Forms.Label
    Friend WithEvents TOWlblDriver As System.Windows.Forms.Label
    ''' <summary>
    ''' Combo boxes; each can list items from a bound data source or from its own Items collection.
    ''' </summary>
    Friend WithEvents TOWcboTruck As System.Windows.Forms.ComboBox
    Friend WithEvents TOWcboDriver As System.Windows.Forms.ComboBox
    Friend WithEvents TOWgbxDateLoc As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Date pickers; Value always holds a DateTime, and it stays within MinDate and MaxDate.
    ''' </summary>
    Friend WithEvents TOWdtpImpoundEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents TOWlblImpoundEnd As System.Windows.Forms.Label
    Friend WithEvents TOWlblImpoundStart As System.Windows.Forms.Label
    Friend WithEvents TOWdtpImpoundStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents TPVehicleInfo As System.Windows.Forms.TabPage
    Friend WithEvents VEHpnlVehicleInfo As System.Windows.Forms.Panel
    Friend WithEvents VEHpnlVehicleDetails As System.Windows.Forms.Panel
    Friend WithEvents VEHgbxVehicleData As System.Windows.Forms.GroupBox
    Friend WithEvents VEHlblColor As System.Windows.Forms.Label
    Friend WithEvents VEHlblBody As System.Windows.Forms.Label
    Friend WithEvents VEHlblYear As System.Windows.Forms.Label
    Friend WithEvents VEHlblModel As System.Windows.Forms.Label
    Friend WithEvents VEHlblMake As System.Windows.Forms.Label
    Friend WithEvents VEHlblVIN As System.Windows.Forms.Label
    ''' <summary>
    ''' Free-text boxes; Text is a string, so any numeric field such as a year needs converting
    ''' before use.
    ''' </summary>
    Friend WithEvents VEHtxtColor As System.Windows.Forms.TextBox
    Friend WithEvents VEHtxtBody As System.Windows.Forms.TextBox
    Friend WithEvents VEHtxtYear As System.Windows.Forms.TextBox
End Class
