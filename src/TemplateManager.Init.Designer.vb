Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents TCMain As System.Windows.Forms.TabControl
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Creates the controls and components, lays out the three template tabs, and sets the
    ''' adapters that InitializeComponentPart2 and Part4 leave unset.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.pnlBase2 = New System.Windows.Forms.Panel()
        Me.TCMain = New System.Windows.Forms.TabControl()
        Me.TPImpound = New System.Windows.Forms.TabPage()
        Me.TPTransport = New System.Windows.Forms.TabPage()
        Me.TPDispatch = New System.Windows.Forms.TabPage()
        Me.IMPlvwTemplateList = New System.Windows.Forms.ListView()
        Me.IMPcolTemplateName = New System.Windows.Forms.ColumnHeader()
        Me.IMPbtnAdd = New System.Windows.Forms.Button()
        Me.IMPbtnEdit = New System.Windows.Forms.Button()
        Me.IMPbtnDelete = New System.Windows.Forms.Button()
        Me.TRNlvwTemplateList = New System.Windows.Forms.ListView()
        Me.TRNcolTemplateName = New System.Windows.Forms.ColumnHeader()
        Me.TRNbtnAdd = New System.Windows.Forms.Button()
        Me.TRNbtnEdit = New System.Windows.Forms.Button()
        Me.TRNbtnDelete = New System.Windows.Forms.Button()
        Me.DSPlvwTemplateList = New System.Windows.Forms.ListView()
        Me.DSPcolTemplateName = New System.Windows.Forms.ColumnHeader()
        Me.DSPbtnAdd = New System.Windows.Forms.Button()
        Me.DSPbtnEdit = New System.Windows.Forms.Button()
        Me.DSPbtnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.DA_tbl_TEMPLATE_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TEMPLATE_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TEMPLATE_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TEMPLATE_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TEMPLATE_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_IMPOUNDS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_TRANSPORTS = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_CHARGES_IMPOUND = New System.Data.OleDb.OleDbDataAdapter()
        Me.DA_tbl_CHARGES_TRANSPORT = New System.Data.OleDb.OleDbDataAdapter()
        Me.DS_tbl_TEMPLATE_IMPOUNDS1 = New TowAdmin.DS_tbl_TEMPLATE_IMPOUNDS()
        Me.DS_tbl_TEMPLATE_TRANSPORTS1 = New TowAdmin.DS_tbl_TEMPLATE_TRANSPORTS()
        Me.DS_tbl_TEMPLATE_DISPATCH1 = New TowAdmin.DS_tbl_TEMPLATE_DISPATCH()
        Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_TEMPLATE_CHARGES_IMPOUND()
        Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_TEMPLATE_CHARGES_TRANSPORT()
        Me.DS_tbl_IMPOUNDS1 = New TowAdmin.DS_tbl_IMPOUNDS()
        Me.DS_tbl_TRANSPORTS1 = New TowAdmin.DS_tbl_TRANSPORTS()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.DS_tbl_CHARGES_IMPOUND1 = New TowAdmin.DS_tbl_CHARGES_IMPOUND()
        Me.DS_tbl_CHARGES_TRANSPORT1 = New TowAdmin.DS_tbl_CHARGES_TRANSPORT()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.pnlBase1.SuspendLayout()
        Me.TCMain.SuspendLayout()
        Me.TPImpound.SuspendLayout()
        Me.TPTransport.SuspendLayout()
        Me.TPDispatch.SuspendLayout()
        Me.pnlBase2.SuspendLayout()
        CType(Me.DS_tbl_TEMPLATE_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_IMPOUNDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_TRANSPORTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_DISPATCH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_IMPOUND1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DS_tbl_CHARGES_TRANSPORT1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.Add(Me.TCMain)
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase1.Name = "pnlBase1"
        '
        'TCMain
        '
        Me.TCMain.Controls.Add(Me.TPImpound)
        Me.TCMain.Controls.Add(Me.TPTransport)
        Me.TCMain.Controls.Add(Me.TPDispatch)
        Me.TCMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCMain.Name = "TCMain"
        Me.TCMain.SelectedIndex = 0
        '
        'Template tabs: a list of template names and the Add, Edit and Delete buttons
        '
        LayoutTemplateTab(Me.TPImpound, "TPImpound", "Impound", Me.IMPlvwTemplateList, "IMPlvwTemplateList", Me.IMPcolTemplateName, Me.IMPbtnAdd, "IMPbtnAdd", Me.IMPbtnEdit, "IMPbtnEdit", Me.IMPbtnDelete, "IMPbtnDelete")
        LayoutTemplateTab(Me.TPTransport, "TPTransport", "Standard Tow", Me.TRNlvwTemplateList, "TRNlvwTemplateList", Me.TRNcolTemplateName, Me.TRNbtnAdd, "TRNbtnAdd", Me.TRNbtnEdit, "TRNbtnEdit", Me.TRNbtnDelete, "TRNbtnDelete")
        LayoutTemplateTab(Me.TPDispatch, "TPDispatch", "Dispatch", Me.DSPlvwTemplateList, "DSPlvwTemplateList", Me.DSPcolTemplateName, Me.DSPbtnAdd, "DSPbtnAdd", Me.DSPbtnEdit, "DSPbtnEdit", Me.DSPbtnDelete, "DSPbtnDelete")
        '
        'pnlBase2
        '
        Me.pnlBase2.Controls.Add(Me.btnClose)
        Me.pnlBase2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBase2.Name = "pnlBase2"
        Me.pnlBase2.Size = New System.Drawing.Size(371, 36)
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ForeColor = System.Drawing.Color.Navy
        Me.btnClose.Location = New System.Drawing.Point(288, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 24)
        Me.btnClose.Text = "Close"
        '
        'DA_tbl_TEMPLATE_IMPOUNDS, DA_tbl_IMPOUNDS, DA_tbl_TRANSPORTS: commands from the program's field lists
        '
        SetAdapter(Me.DA_tbl_TEMPLATE_IMPOUNDS, "tbl_TEMPLATE_IMPOUNDS", FieldList_tbl_TEMPLATE_IMPOUNDS(), "TEMPLATE_NAME", Me.OleDbSelectCommand1, Me.OleDbInsertCommand1, Me.OleDbUpdateCommand1, Me.OleDbDeleteCommand1)
        SetAdapter(Me.DA_tbl_IMPOUNDS, "tbl_IMPOUNDS", FieldList_tbl_IMPOUNDS(), "INVOICE_NUMBER", Me.OleDbSelectCommand6, Me.OleDbInsertCommand6, Me.OleDbUpdateCommand6, Me.OleDbDeleteCommand6)
        SetAdapter(Me.DA_tbl_TRANSPORTS, "tbl_TRANSPORTS", FieldList_tbl_TRANSPORTS(), "INVOICE_NUMBER", Me.OleDbSelectCommand7, Me.OleDbInsertCommand7, Me.OleDbUpdateCommand7, Me.OleDbDeleteCommand7)
        '
        'DA_tbl_TEMPLATE_TRANSPORTS and DA_tbl_DISPATCH: the commands Part2 and Part4 fill but do not link
        '
        Me.DA_tbl_TEMPLATE_TRANSPORTS.DeleteCommand = Me.OleDbDeleteCommand2
        Me.DA_tbl_TEMPLATE_TRANSPORTS.InsertCommand = Me.OleDbInsertCommand2
        Me.DA_tbl_DISPATCH.DeleteCommand = Me.OleDbDeleteCommand8
        Me.DA_tbl_DISPATCH.InsertCommand = Me.OleDbInsertCommand8
        Me.DA_tbl_DISPATCH.SelectCommand = Me.OleDbSelectCommand8
        Me.InitializeComponentPart2()
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE tbl_TEMPLATE_CHARGES_TRANSPORT SET CHARGE_BASE_RATE = ?, CHARGE_CODE = ?, CHARGE_COMMISSION = ?, CHARGE_DESCRIPTION = ?, CHARGE_QTY = ?, CHARGE_TAX_RATE = ?, TEMPLATE_NAME = ? WHERE (CHARGE_ID = ?)"
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("CHARGE_BASE_RATE", System.Data.OleDb.OleDbType.Currency, 0, "CHARGE_BASE_RATE"), New System.Data.OleDb.OleDbParameter("CHARGE_CODE", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_CODE"), New System.Data.OleDb.OleDbParameter("CHARGE_COMMISSION", System.Data.OleDb.OleDbType.Boolean, 2, "CHARGE_COMMISSION"), New System.Data.OleDb.OleDbParameter("CHARGE_DESCRIPTION", System.Data.OleDb.OleDbType.VarWChar, 50, "CHARGE_DESCRIPTION"), New System.Data.OleDb.OleDbParameter("CHARGE_QTY", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_QTY"), New System.Data.OleDb.OleDbParameter("CHARGE_TAX_RATE", System.Data.OleDb.OleDbType.[Single], 0, "CHARGE_TAX_RATE"), New System.Data.OleDb.OleDbParameter("TEMPLATE_NAME", System.Data.OleDb.OleDbType.VarWChar, 50, "TEMPLATE_NAME"), New System.Data.OleDb.OleDbParameter("Original_CHARGE_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CHARGE_ID", System.Data.DataRowVersion.Original, Nothing)})
        Me.InitializeComponentPart4()
    End Sub

    Private Sub LayoutTemplateTab(ByVal parPage As System.Windows.Forms.TabPage, ByVal parPageName As String, ByVal parText As String, ByVal parList As System.Windows.Forms.ListView, ByVal parListName As String, ByVal parColumn As System.Windows.Forms.ColumnHeader, ByVal parAdd As System.Windows.Forms.Button, ByVal parAddName As String, ByVal parEdit As System.Windows.Forms.Button, ByVal parEditName As String, ByVal parDelete As System.Windows.Forms.Button, ByVal parDeleteName As String)
        parPage.Controls.Add(parList)
        parPage.Controls.Add(parAdd)
        parPage.Controls.Add(parEdit)
        parPage.Controls.Add(parDelete)
        parPage.Name = parPageName
        parPage.Text = parText
        parColumn.Text = "Template Name"
        parColumn.Width = 240
        parList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {parColumn})
        parList.FullRowSelect = True
        parList.HideSelection = False
        parList.MultiSelect = False
        parList.View = System.Windows.Forms.View.Details
        parList.Location = New System.Drawing.Point(8, 8)
        parList.Name = parListName
        parList.Size = New System.Drawing.Size(260, 180)
        parAdd.Location = New System.Drawing.Point(276, 8)
        parAdd.Name = parAddName
        parAdd.Size = New System.Drawing.Size(75, 24)
        parAdd.Text = "Add"
        parEdit.Location = New System.Drawing.Point(276, 38)
        parEdit.Name = parEditName
        parEdit.Size = New System.Drawing.Size(75, 24)
        parEdit.Text = "Edit"
        parDelete.Location = New System.Drawing.Point(276, 68)
        parDelete.Name = parDeleteName
        parDelete.Size = New System.Drawing.Size(75, 24)
        parDelete.Text = "Delete"
    End Sub

    ''' <summary>
    ''' Select, insert, update and delete commands for all the columns of parFields, keyed by
    ''' parKey, each value taken from its column of the row.
    ''' </summary>
    Private Sub SetAdapter(ByVal parAdapter As System.Data.OleDb.OleDbDataAdapter, ByVal parTable As String, ByVal parFields As String, ByVal parKey As String, ByVal parSelect As System.Data.OleDb.OleDbCommand, ByVal parInsert As System.Data.OleDb.OleDbCommand, ByVal parUpdate As System.Data.OleDb.OleDbCommand, ByVal parDelete As System.Data.OleDb.OleDbCommand)
        Dim cols() As String = parFields.Replace(" ", "").Split(","c)
        Dim marks As String = "?"
        For i As Integer = 2 To cols.Length
            marks &= ", ?"
        Next
        parSelect.CommandText = "SELECT " & parFields & " FROM " & parTable
        parInsert.CommandText = "INSERT INTO " & parTable & " (" & String.Join(", ", cols) & ") VALUES (" & marks & ")"
        parUpdate.CommandText = "UPDATE " & parTable & " SET " & String.Join(" = ?, ", cols) & " = ? WHERE (" & parKey & " = ?)"
        parDelete.CommandText = "DELETE FROM " & parTable & " WHERE (" & parKey & " = ?)"
        For Each c As String In cols
            parInsert.Parameters.Add(New System.Data.OleDb.OleDbParameter(c, Nothing) With {.SourceColumn = c})
            parUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter(c, Nothing) With {.SourceColumn = c})
        Next
        parUpdate.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_" & parKey, Nothing) With {.SourceColumn = parKey, .SourceVersion = System.Data.DataRowVersion.Original})
        parDelete.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_" & parKey, Nothing) With {.SourceColumn = parKey, .SourceVersion = System.Data.DataRowVersion.Original})
        For Each cmd As System.Data.OleDb.OleDbCommand In New System.Data.OleDb.OleDbCommand() {parSelect, parInsert, parUpdate, parDelete}
            cmd.Connection = Me.OleDbConnection1
        Next
        parAdapter.SelectCommand = parSelect
        parAdapter.InsertCommand = parInsert
        parAdapter.UpdateCommand = parUpdate
        parAdapter.DeleteCommand = parDelete
        parAdapter.TableMappings.Add("Table", parTable)
    End Sub

End Class
