Partial Class CA_DMV
    Inherits System.Windows.Forms.Form

    Public Sub New()
        mRetries = 0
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

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConfiguration As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAlletixConfig As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTestInternet As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDLinkLogin As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_DLSConfig As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_DLSConfig1 As TowAdmin.DS_DLSConfig
    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents TPMain As System.Windows.Forms.TabControl
    Friend WithEvents TPNew As System.Windows.Forms.TabPage
    Friend WithEvents TPPending As System.Windows.Forms.TabPage
    Friend WithEvents TPDetails As System.Windows.Forms.TabPage
    Friend WithEvents NEWpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents NEWpnlBase3 As System.Windows.Forms.Panel
    Friend WithEvents NEWsplBase3Base4 As System.Windows.Forms.Splitter
    Friend WithEvents NEWgbx1 As System.Windows.Forms.GroupBox
    Friend WithEvents NEWgbx2 As System.Windows.Forms.GroupBox
    Friend WithEvents NEWtxtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents NEWbtnLoadInvoice As System.Windows.Forms.Button
    Friend WithEvents NEWlblInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents NEWlblModel As System.Windows.Forms.Label
    Friend WithEvents NEWlblMake As System.Windows.Forms.Label
    Friend WithEvents NEWlblYear As System.Windows.Forms.Label
    Friend WithEvents NEWtxtVIN As System.Windows.Forms.TextBox
    Friend WithEvents NEWtxtLicense As System.Windows.Forms.TextBox
    Friend WithEvents NEWlblLicense As System.Windows.Forms.Label
    Friend WithEvents NEWlblVIN As System.Windows.Forms.Label
    Friend WithEvents NEWtxtYear As System.Windows.Forms.TextBox
    Friend WithEvents NEWtxtMake As System.Windows.Forms.TextBox
    Friend WithEvents NEWtxtModel As System.Windows.Forms.TextBox
    Friend WithEvents NEWbtnAddToQueue As System.Windows.Forms.Button
    Friend WithEvents NEWlblPriority As System.Windows.Forms.Label
    Friend WithEvents NEWcboPriority As System.Windows.Forms.ComboBox
    Friend WithEvents NEWlvwQueueList As System.Windows.Forms.ListView
    Friend WithEvents NEWbtnSubmit As System.Windows.Forms.Button
    Friend WithEvents NEWbtnRemove As System.Windows.Forms.Button
    Friend WithEvents NEWsplBase4Base5 As System.Windows.Forms.Splitter
    Friend WithEvents NEWcolQueueID As System.Windows.Forms.ColumnHeader
    Friend WithEvents NEWcolQueueInvoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents NEWcolQueueVIN As System.Windows.Forms.ColumnHeader
    Friend WithEvents NEWcolQueueLicense As System.Windows.Forms.ColumnHeader
    Friend WithEvents NEWcolQueueMake As System.Windows.Forms.ColumnHeader
    Friend WithEvents NEWcolQueueModel As System.Windows.Forms.ColumnHeader
    Friend WithEvents NEWcolQueueYear As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents PENpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents PENgbx1 As System.Windows.Forms.GroupBox
    Friend WithEvents PENgbx2 As System.Windows.Forms.GroupBox
    Friend WithEvents PENlvwPending As System.Windows.Forms.ListView
    Friend WithEvents PENcolPendingRID As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolPendingSID As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolPendingInvoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolPendingVIN As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolPendingLicense As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolPendingMake As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolPendingModel As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolPendingYear As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENlvwToProcess As System.Windows.Forms.ListView
    Friend WithEvents PENcolResponseRID As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolResponseSID As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolResponseInvoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolResponseVIN As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolResponseLicense As System.Windows.Forms.ColumnHeader
    Friend WithEvents PENcolResponseMake As System.Windows.Forms.ColumnHeader
End Class
