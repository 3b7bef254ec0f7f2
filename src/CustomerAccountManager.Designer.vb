Partial Class CustomerAccountManager
    Inherits System.Windows.Forms.Form

    Friend WithEvents CAMtxtAccountNumber As System.Windows.Forms.TextBox
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.lvwColumnSorter = New ListViewColumnSorter()

        'Assign the ListViewColumnSorter to the ListView.
        Me.CAMlvwSummary.ListViewItemSorter = Me.lvwColumnSorter
    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DA_Linked_Files As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_IP As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_Linked_Files1 As TowAdmin.DS_Linked_Files
    Friend WithEvents DS_IP1 As TowAdmin.DS_IP
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TPSummary As System.Windows.Forms.TabPage
    Friend WithEvents TPDetails As System.Windows.Forms.TabPage
    Friend WithEvents CAMtxtMileageRate As System.Windows.Forms.TextBox
    Friend WithEvents CAMtxtBillingMethod As System.Windows.Forms.TextBox
    Friend WithEvents CAMtxtBaseRate As System.Windows.Forms.TextBox
    Friend WithEvents CAMlblBillingMethod As System.Windows.Forms.Label
    Friend WithEvents CAMtxtPhone As System.Windows.Forms.TextBox
    Friend WithEvents CAMtxtFax As System.Windows.Forms.TextBox
    Friend WithEvents CAMlblMileageRate As System.Windows.Forms.Label
    Friend WithEvents CAMlblInactiveData As System.Windows.Forms.Label
    Friend WithEvents CAMchkInactive As System.Windows.Forms.CheckBox
    Friend WithEvents CAMbtnAddNew As System.Windows.Forms.Button
    Friend WithEvents CAMbtnDetails As System.Windows.Forms.Button
    Friend WithEvents CAMlvwSummary As System.Windows.Forms.ListView
    Friend WithEvents CAMcolAccount As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMcolName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMcolPhone As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMcolFax As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMcolAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMcolCity As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMcolState As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMcolZIP As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMcolNotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents CAMpnlFilter As System.Windows.Forms.Panel
    Friend WithEvents CAMchkShowInactive As System.Windows.Forms.CheckBox
    Friend WithEvents CAMbtnExecute As System.Windows.Forms.Button
    Friend WithEvents CAMcboFilterList As System.Windows.Forms.ComboBox
    Friend WithEvents CAMtxtFilterCriteria As System.Windows.Forms.TextBox
    Friend WithEvents CAMlblFilterCriteria As System.Windows.Forms.Label
    Friend WithEvents CAMlblFilterList As System.Windows.Forms.Label
    Friend WithEvents CAMlvwFileNameLoc As System.Windows.Forms.ListView
    Friend WithEvents CAMbtnLinkedRemove As System.Windows.Forms.Button
    Friend WithEvents CAMbtnLinkedOpen As System.Windows.Forms.Button
    Friend WithEvents CAMbtnLinkedAdd As System.Windows.Forms.Button
    Friend WithEvents CAMbtnAgentDelete As System.Windows.Forms.Button
    Friend WithEvents CAMbtnAgentEdit As System.Windows.Forms.Button
    Friend WithEvents CAMbtnAgentAdd As System.Windows.Forms.Button
    Friend WithEvents CAMlvwIP As System.Windows.Forms.ListView
    Friend WithEvents CAMpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents CAMbtnCancel As System.Windows.Forms.Button
    Friend WithEvents CAMbtnApply As System.Windows.Forms.Button
    Friend WithEvents CAMpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents CAMpnlListview As System.Windows.Forms.Panel
End Class
