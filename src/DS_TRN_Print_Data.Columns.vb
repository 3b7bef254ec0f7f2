' The members of typed DataSet DS_TRN_Print_Data that none of its pieces declares, in the form of the generated ones.
Partial Public Class DS_TRN_Print_Data

    ''' <summary>
    ''' Builds the tables between BeginInit and EndInit, so the set is in its initialising state
    ''' while InitClass creates and adds the five tables. The typed table properties return Nothing
    ''' until InitClass has run, which makes this order necessary.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub
    ''' <summary>
    ''' Holds the typed table that InitClass creates and InitVars reassigns. The public property
    ''' reads this field directly, so it has to stay in step with the entry of the same name in
    ''' Tables.
    ''' </summary>
    Private tableqry_CHARGES_TRANSPORT_TOTAL As qry_CHARGES_TRANSPORT_TOTALDataTable

    ''' <summary>
    ''' Returns the cached field instead of searching Tables by name. A table removed from Tables is
    ''' therefore still returned here until InitVars runs again.
    ''' </summary>
    Public ReadOnly Property qry_CHARGES_TRANSPORT_TOTAL() As qry_CHARGES_TRANSPORT_TOTALDataTable
        Get
            Return Me.tableqry_CHARGES_TRANSPORT_TOTAL
        End Get
    End Property

    ''' <summary>
    ''' Handler shape for the row change events of qry_CHARGES_TRANSPORT_TOTAL. The second argument
    ''' carries the affected typed row and the action.
    ''' </summary>
    Public Delegate Sub qry_CHARGES_TRANSPORT_TOTALRowChangeEventHandler(ByVal sender As Object, ByVal e As qry_CHARGES_TRANSPORT_TOTALRowChangeEvent)

    ''' <summary>
    ''' Event arguments that pair a typed row with the DataRowAction applied to it. Both values are
    ''' fixed at construction and exposed read-only.
    ''' </summary>
    Public Class qry_CHARGES_TRANSPORT_TOTALRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As qry_CHARGES_TRANSPORT_TOTALRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and the action exactly as passed. A Nothing row is kept as it is, so a
        ''' handler that may get one has to check Row before using it.
        ''' </summary>
        Public Sub New(ByVal row As qry_CHARGES_TRANSPORT_TOTALRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the row reference stored by the constructor, already typed, so handlers need no
        ''' cast.
        ''' </summary>
        Public ReadOnly Property Row() As qry_CHARGES_TRANSPORT_TOTALRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Tells handlers which kind of change occurred, for example Add, Change or Delete from the
        ''' DataRowAction enumeration.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Cached reference to the payments total table. InitClass assigns it, and InitVars reassigns
    ''' it from the Tables entry named qry_PAYMENTS_TRANSPORT_TOTAL.
    ''' </summary>
    Private tableqry_PAYMENTS_TRANSPORT_TOTAL As qry_PAYMENTS_TRANSPORT_TOTALDataTable

    ''' <summary>
    ''' Uses the same caching as the other table properties: the field is returned as it is, and it
    ''' is Nothing only if InitVars found no table of this name.
    ''' </summary>
    Public ReadOnly Property qry_PAYMENTS_TRANSPORT_TOTAL() As qry_PAYMENTS_TRANSPORT_TOTALDataTable
        Get
            Return Me.tableqry_PAYMENTS_TRANSPORT_TOTAL
        End Get
    End Property

    ''' <summary>
    ''' Handler type for the payments total table's row events. Its argument class matches the one
    ''' for the charges total table member for member.
    ''' </summary>
    Public Delegate Sub qry_PAYMENTS_TRANSPORT_TOTALRowChangeEventHandler(ByVal sender As Object, ByVal e As qry_PAYMENTS_TRANSPORT_TOTALRowChangeEvent)

    Public Class qry_PAYMENTS_TRANSPORT_TOTALRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As qry_PAYMENTS_TRANSPORT_TOTALRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Captures the row and the action once. Neither can change afterwards, because both fields
        ''' are private and only read-only properties expose them.
        ''' </summary>
        Public Sub New(ByVal row As qry_PAYMENTS_TRANSPORT_TOTALRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the payments total row the event is about. It is whatever was passed to the
        ''' constructor, so it can be Nothing.
        ''' </summary>
        Public ReadOnly Property Row() As qry_PAYMENTS_TRANSPORT_TOTALRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Field for the print data table, the widest of the five tables, with one cached column for
    ''' each column field declared in its class.
    ''' </summary>
    Private tableqry_TRANSPORT_PRINT_DATA As qry_TRANSPORT_PRINT_DATADataTable

    Public ReadOnly Property qry_TRANSPORT_PRINT_DATA() As qry_TRANSPORT_PRINT_DATADataTable
        Get
            Return Me.tableqry_TRANSPORT_PRINT_DATA
        End Get
    End Property

    Public Delegate Sub qry_TRANSPORT_PRINT_DATARowChangeEventHandler(ByVal sender As Object, ByVal e As qry_TRANSPORT_PRINT_DATARowChangeEvent)

    Public Class qry_TRANSPORT_PRINT_DATARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As qry_TRANSPORT_PRINT_DATARow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As qry_TRANSPORT_PRINT_DATARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the print data row carried by the event, typed as qry_TRANSPORT_PRINT_DATARow.
        ''' </summary>
        Public ReadOnly Property Row() As qry_TRANSPORT_PRINT_DATARow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Field for tbl_BILLING. It is set in InitClass and, after a Clone, by InitVars, which finds
    ''' the table by the name its constructor assigns.
    ''' </summary>
    Private tabletbl_BILLING As tbl_BILLINGDataTable

    ''' <summary>
    ''' Read-only, so callers cannot swap in another table through this property. Replacing the
    ''' table means changing Tables and then calling InitVars.
    ''' </summary>
    Public ReadOnly Property tbl_BILLING() As tbl_BILLINGDataTable
        Get
            Return Me.tabletbl_BILLING
        End Get
    End Property

    Public Delegate Sub tbl_BILLINGRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_BILLINGRowChangeEvent)

    Public Class tbl_BILLINGRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_BILLINGRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Follows the same pattern as the other argument classes: the row and the action are
        ''' stored unchanged and read back through Row and Action.
        ''' </summary>
        Public Sub New(ByVal row As tbl_BILLINGRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_BILLINGRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Field for tbl_RC_DATA. Its rows also keep their own reference to this table, which the row
    ''' constructor sets.
    ''' </summary>
    Private tabletbl_RC_DATA As tbl_RC_DATADataTable

    ''' <summary>
    ''' Returns the cached tbl_RC_DATA table. InitClass adds it last, so it is the fifth entry in
    ''' Tables.
    ''' </summary>
    Public ReadOnly Property tbl_RC_DATA() As tbl_RC_DATADataTable
        Get
            Return Me.tabletbl_RC_DATA
        End Get
    End Property

    Public Delegate Sub tbl_RC_DATARowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_RC_DATARowChangeEvent)

    Public Class tbl_RC_DATARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_RC_DATARow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_RC_DATARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_RC_DATARow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Returns the DataRowAction given at construction. For a given event object this value
        ''' never changes.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Sets DataSetName, then for each of the five typed tables creates it, stores it in its field
    ''' and adds it to Tables. The order of the adds fixes each table's index:
    ''' qry_CHARGES_TRANSPORT_TOTAL is Tables(0) and tbl_RC_DATA is Tables(4).
    ''' </summary>
    Private Sub InitClass()
        ' Naming the set before the tables are added gives it a fixed DataSetName, which DataSet
        ' XML output uses as its root element name.
        Me.DataSetName = "DS_TRN_Print_Data"
        ' Each table is created before it is added, so its constructor has already set TableName.
        ' That name is the key InitVars later uses to find the table in Tables.
        Me.tableqry_CHARGES_TRANSPORT_TOTAL = New qry_CHARGES_TRANSPORT_TOTALDataTable()
        ' Adding through MyBase.Tables makes this set the table's DataSet. A DataTable can belong
        ' to only one DataSet, so this same instance cannot also be added to another set.
        MyBase.Tables.Add(Me.tableqry_CHARGES_TRANSPORT_TOTAL)
        Me.tableqry_PAYMENTS_TRANSPORT_TOTAL = New qry_PAYMENTS_TRANSPORT_TOTALDataTable()
        MyBase.Tables.Add(Me.tableqry_PAYMENTS_TRANSPORT_TOTAL)
        Me.tableqry_TRANSPORT_PRINT_DATA = New qry_TRANSPORT_PRINT_DATADataTable()
        MyBase.Tables.Add(Me.tableqry_TRANSPORT_PRINT_DATA)
        Me.tabletbl_BILLING = New tbl_BILLINGDataTable()
        MyBase.Tables.Add(Me.tabletbl_BILLING)
        Me.tabletbl_RC_DATA = New tbl_RC_DATADataTable()
        MyBase.Tables.Add(Me.tabletbl_RC_DATA)
    End Sub

    ''' <summary>
    ''' Reassigns every cached table field from the Tables entry of the same name, then lets each
    ''' table reassign its own column fields. If a name is missing, the field stays Nothing and that
    ''' table's InitVars is skipped. If an entry of that name has another DataTable type, CType
    ''' throws InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableqry_CHARGES_TRANSPORT_TOTAL = CType(MyBase.Tables("qry_CHARGES_TRANSPORT_TOTAL"), qry_CHARGES_TRANSPORT_TOTALDataTable)
        ' This Nothing check covers the case where Tables has no entry of this name. The
        ' qry_CHARGES_TRANSPORT_TOTAL property then returns Nothing instead of InitVars failing.
        If Me.tableqry_CHARGES_TRANSPORT_TOTAL IsNot Nothing Then Me.tableqry_CHARGES_TRANSPORT_TOTAL.InitVars()
        Me.tableqry_PAYMENTS_TRANSPORT_TOTAL = CType(MyBase.Tables("qry_PAYMENTS_TRANSPORT_TOTAL"), qry_PAYMENTS_TRANSPORT_TOTALDataTable)
        ' The same two steps run for each table. The order of these pairs does not matter, because
        ' each pair reads only its own Tables entry.
        If Me.tableqry_PAYMENTS_TRANSPORT_TOTAL IsNot Nothing Then Me.tableqry_PAYMENTS_TRANSPORT_TOTAL.InitVars()
        Me.tableqry_TRANSPORT_PRINT_DATA = CType(MyBase.Tables("qry_TRANSPORT_PRINT_DATA"), qry_TRANSPORT_PRINT_DATADataTable)
        If Me.tableqry_TRANSPORT_PRINT_DATA IsNot Nothing Then Me.tableqry_TRANSPORT_PRINT_DATA.InitVars()
        Me.tabletbl_BILLING = CType(MyBase.Tables("tbl_BILLING"), tbl_BILLINGDataTable)
        If Me.tabletbl_BILLING IsNot Nothing Then Me.tabletbl_BILLING.InitVars()
        Me.tabletbl_RC_DATA = CType(MyBase.Tables("tbl_RC_DATA"), tbl_RC_DATADataTable)
        ' After this last pair, every field matches its entry in Tables, or is Nothing where no
        ' table of that name exists.
        If Me.tabletbl_RC_DATA IsNot Nothing Then Me.tabletbl_RC_DATA.InitVars()
    End Sub

    ''' <summary>
    ''' Overrides Clone so that the typed table properties of the returned set read the clone's own
    ''' tables.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema of the set but none of its rows, so the clone starts
        ' with the same tables and no data.
        Dim cln As DS_TRN_Print_Data = CType(MyBase.Clone(), DS_TRN_Print_Data)
        ' The reassignment affects only the clone; the original set and its fields are left as
        ' they were.
        cln.InitVars()
        Return cln
    End Function

    Partial Public Class qry_CHARGES_TRANSPORT_TOTALDataTable

        ''' <summary>
        ''' Sets TableName before InitClass, so the name InitVars searches for is already in place
        ''' while the columns are set up.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "qry_CHARGES_TRANSPORT_TOTAL"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Returns the cached DataColumn object, so it can be used wherever a column reference is
        ''' accepted, such as a DataRow indexer, without looking the column up by name.
        ''' </summary>
        Public ReadOnly Property CHARGE_BASE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARGE_BASE_RATE
            End Get
        End Property

        Public ReadOnly Property CHARGE_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARGE_DESCRIPTION
            End Get
        End Property

        ''' <summary>
        ''' Returns the same CHARGE_ID column object on every call, with no lookup.
        ''' </summary>
        Public ReadOnly Property CHARGE_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARGE_ID
            End Get
        End Property

        Public ReadOnly Property CHARGE_QTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARGE_QTY
            End Get
        End Property

        Public ReadOnly Property CHARGE_TAX_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHARGE_TAX_RATE
            End Get
        End Property

        ''' <summary>
        ''' This INVOICE_NUMBER column is a separate object from the one in
        ''' qry_TRANSPORT_PRINT_DATA, because a DataColumn can belong to only one table. Across
        ''' tables, compare columns by ColumnName, not by reference.
        ''' </summary>
        Public ReadOnly Property INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINVOICE_NUMBER
            End Get
        End Property

        ''' <summary>
        ''' TOTAL_ALL, TOTAL_CHARGE and TOTAL_TAX also appear in qry_TRANSPORT_PRINT_DATA under the
        ''' same names. Each property here returns only this table's column.
        ''' </summary>
        Public ReadOnly Property TOTAL_ALLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_ALL
            End Get
        End Property

        Public ReadOnly Property TOTAL_CHARGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_CHARGE
            End Get
        End Property

        Public ReadOnly Property TOTAL_TAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_TAX
            End Get
        End Property

        ''' <summary>
        ''' Same value as Rows.Count. It includes rows that are marked deleted but not yet accepted,
        ''' because Rows still holds them.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the index to the typed row class. An index outside 0 to Count - 1
        ''' throws from Rows before the cast; with 3 rows, Item(2) is the last valid call and
        ''' Item(3) throws. A row of another class makes the cast throw InvalidCastException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As qry_CHARGES_TRANSPORT_TOTALRow
            Get
                Return CType(Me.Rows(index), qry_CHARGES_TRANSPORT_TOTALRow)
            End Get
        End Property

        ''' <summary>
        ''' Handlers get the typed row and the DataRowAction through
        ''' qry_CHARGES_TRANSPORT_TOTALRowChangeEvent instead of the plain DataRowChangeEventArgs.
        ''' </summary>
        Public Event qry_CHARGES_TRANSPORT_TOTALRowChanging As qry_CHARGES_TRANSPORT_TOTALRowChangeEventHandler
    End Class

    Partial Public Class qry_PAYMENTS_TRANSPORT_TOTALRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, taken once in the constructor so the row does not
        ''' have to cast Me.Table again.
        ''' </summary>
        Private tableqry_PAYMENTS_TRANSPORT_TOTAL As qry_PAYMENTS_TRANSPORT_TOTALDataTable

        ''' <summary>
        ''' MyBase.New(rb) attaches the row to its table, so Me.Table is already set when the cast
        ''' runs. If the builder belongs to a table of another class, the cast throws
        ''' InvalidCastException.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqry_PAYMENTS_TRANSPORT_TOTAL = CType(Me.Table, qry_PAYMENTS_TRANSPORT_TOTALDataTable)
        End Sub
    End Class

    Partial Public Class qry_TRANSPORT_PRINT_DATADataTable
        ''' <summary>
        ''' Column fields are private and reached only through the matching Column properties. The
        ''' order in which fields are declared has no effect on how they behave.
        ''' </summary>
        Private columnAUCTION_ADDRESS As Global.System.Data.DataColumn
        Private columnAUCTION_CITY As Global.System.Data.DataColumn
        Private columnAUCTION_STATE As Global.System.Data.DataColumn
        Private columnAUCTION_TIME As Global.System.Data.DataColumn
        Private columnAUCTION_ZIP As Global.System.Data.DataColumn
        Private columnAUTHORIZED_AGENT As Global.System.Data.DataColumn
        Private columnBILLING_ADDRESS As Global.System.Data.DataColumn
        Private columnBILLING_CITY As Global.System.Data.DataColumn
        Private columnBILLING_CODE As Global.System.Data.DataColumn
        Private columnBILLING_NAME As Global.System.Data.DataColumn
        Private columnBILLING_PHONE As Global.System.Data.DataColumn
        Private columnBILLING_STATE As Global.System.Data.DataColumn
        Private columnBILLING_ZIP As Global.System.Data.DataColumn
        Private columnCALL_NUMBER As Global.System.Data.DataColumn
        Private columnCOLLECTIONS As Global.System.Data.DataColumn
        Private columnCOMBINED_CHARGES As Global.System.Data.DataColumn
        Private columnCOMMENTS As Global.System.Data.DataColumn
        Private columnCOMMISSION As Global.System.Data.DataColumn
        Private columnCOMPANY_FAX As Global.System.Data.DataColumn
        Private columnCOMPANY_NAME As Global.System.Data.DataColumn
        Private columnCOMPANY_PHONE As Global.System.Data.DataColumn
        Private columnCONTACT_NAME As Global.System.Data.DataColumn
        Private columnCONTACT_PHONE As Global.System.Data.DataColumn
        Private columnDROP_ADDRESS As Global.System.Data.DataColumn
        Private columnDROP_CITY As Global.System.Data.DataColumn
        Private columnDROP_DISTANCE As Global.System.Data.DataColumn
        Private columnDROP_LOCATION As Global.System.Data.DataColumn
        Private columnDROP_RATE As Global.System.Data.DataColumn
        Private columnDROP_STATE As Global.System.Data.DataColumn
        Private columnDROP_ZIP As Global.System.Data.DataColumn
        Private columnEMPLOYEE_CODE As Global.System.Data.DataColumn
        Private columnEXTRA_MILES As Global.System.Data.DataColumn
        Private columnEXTRA_MILES_RATE As Global.System.Data.DataColumn
        Private columnINACTIVE As Global.System.Data.DataColumn
        Private columnINVOICE_NUMBER As Global.System.Data.DataColumn
        Private columnMAILING_ADDRESS As Global.System.Data.DataColumn
        Private columnMAILING_CITY As Global.System.Data.DataColumn
        Private columnMAILING_STATE As Global.System.Data.DataColumn
        Private columnMAILING_ZIP As Global.System.Data.DataColumn
        Private columnMILEAGE_RATE As Global.System.Data.DataColumn
        ''' <summary>
        ''' PAYMENT_BASE_AMOUNT and PAYMENT_TAX_PAID repeat column names of the payments table in
        ''' the edit and delete sets. As columns of this table, they are still distinct objects.
        ''' </summary>
        Private columnPAYMENT_BASE_AMOUNT As Global.System.Data.DataColumn
        Private columnPAYMENT_TAX_PAID As Global.System.Data.DataColumn
        Private columnPAYMENTS_TOTAL As Global.System.Data.DataColumn
        Private columnPICKUP_ADDRESS As Global.System.Data.DataColumn
        Private columnPICKUP_CITY As Global.System.Data.DataColumn
        Private columnPICKUP_DISTANCE As Global.System.Data.DataColumn
        Private columnPICKUP_LOCATION As Global.System.Data.DataColumn
        Private columnPICKUP_RATE As Global.System.Data.DataColumn
        Private columnPICKUP_STATE As Global.System.Data.DataColumn
        Private columnPICKUP_ZIP As Global.System.Data.DataColumn
        Private columnPO_NUMBER As Global.System.Data.DataColumn
        Private columnRTTO As Global.System.Data.DataColumn
        Private columnSTREET_ADDRESS As Global.System.Data.DataColumn
        Private columnSTREET_CITY As Global.System.Data.DataColumn
        Private columnSTREET_STATE As Global.System.Data.DataColumn
        Private columnSTREET_ZIP As Global.System.Data.DataColumn
        Private columnTAX_ID As Global.System.Data.DataColumn
        Private columnCOMPANY_BASE_RATE As Global.System.Data.DataColumn
        Private columnCOMPANY_TAX_RATE As Global.System.Data.DataColumn
        Private columnTRANSPORT_BASE_RATE As Global.System.Data.DataColumn
        Private columnTRANSPORT_TAX_RATE As Global.System.Data.DataColumn
        Private columnTOTAL_ALL As Global.System.Data.DataColumn
        Private columnTOTAL_CHARGE As Global.System.Data.DataColumn
        Private columnTOTAL_DISTANCE As Global.System.Data.DataColumn
        Private columnTOTAL_TAX As Global.System.Data.DataColumn
        Private columnTOW_END As Global.System.Data.DataColumn
        Private columnTOW_START As Global.System.Data.DataColumn
        Private columnTRUCK_NUMBER As Global.System.Data.DataColumn
        Private columnVEHICLE_BODY As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set first, and the columns are then built between BeginInit and EndInit.
        ''' The table is therefore named before the DataSet adds it in InitClass.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "qry_TRANSPORT_PRINT_DATA"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Like every property in this class, returns the field as it is stored. Nothing here looks
        ''' the column up by name, so changing its ColumnName later does not change which object is
        ''' returned.
        ''' </summary>
        Public ReadOnly Property AUCTION_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_ADDRESS
            End Get
        End Property

        Public ReadOnly Property AUCTION_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_CITY
            End Get
        End Property

        Public ReadOnly Property AUCTION_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_STATE
            End Get
        End Property

        Public ReadOnly Property AUCTION_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_TIME
            End Get
        End Property

        Public ReadOnly Property AUCTION_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_ZIP
            End Get
        End Property

        Public ReadOnly Property AUTHORIZED_AGENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTHORIZED_AGENT
            End Get
        End Property

        Public ReadOnly Property BILLING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_ADDRESS
            End Get
        End Property

        Public ReadOnly Property BILLING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_CITY
            End Get
        End Property

        Public ReadOnly Property BILLING_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_CODE
            End Get
        End Property

        Public ReadOnly Property BILLING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_NAME
            End Get
        End Property

        Public ReadOnly Property BILLING_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_PHONE
            End Get
        End Property

        Public ReadOnly Property BILLING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_STATE
            End Get
        End Property

        Public ReadOnly Property BILLING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_ZIP
            End Get
        End Property

        Public ReadOnly Property CALL_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_NUMBER
            End Get
        End Property

        Public ReadOnly Property COLLECTIONSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLLECTIONS
            End Get
        End Property

        Public ReadOnly Property COMBINED_CHARGESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMBINED_CHARGES
            End Get
        End Property

        Public ReadOnly Property COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENTS
            End Get
        End Property

        Public ReadOnly Property COMMISSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMISSION
            End Get
        End Property

        Public ReadOnly Property COMPANY_FAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_FAX
            End Get
        End Property

        Public ReadOnly Property COMPANY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_NAME
            End Get
        End Property

        Public ReadOnly Property COMPANY_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_PHONE
            End Get
        End Property

        Public ReadOnly Property CONTACT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_NAME
            End Get
        End Property

        Public ReadOnly Property CONTACT_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_PHONE
            End Get
        End Property

        Public ReadOnly Property DROP_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_ADDRESS
            End Get
        End Property

        Public ReadOnly Property DROP_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_CITY
            End Get
        End Property

        Public ReadOnly Property DROP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_DISTANCE
            End Get
        End Property

        Public ReadOnly Property DROP_LOCATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_LOCATION
            End Get
        End Property

        Public ReadOnly Property DROP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_RATE
            End Get
        End Property

        Public ReadOnly Property DROP_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_STATE
            End Get
        End Property

        Public ReadOnly Property DROP_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_ZIP
            End Get
        End Property

        Public ReadOnly Property EMPLOYEE_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPLOYEE_CODE
            End Get
        End Property

        Public ReadOnly Property EXTRA_MILESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXTRA_MILES
            End Get
        End Property

        Public ReadOnly Property EXTRA_MILES_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXTRA_MILES_RATE
            End Get
        End Property

        ''' <summary>
        ''' INACTIVE also exists in tbl_BILLING. The two columns are independent objects, and
        ''' setting one does not affect the other.
        ''' </summary>
        Public ReadOnly Property INACTIVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINACTIVE
            End Get
        End Property

        Public ReadOnly Property INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINVOICE_NUMBER
            End Get
        End Property

        Public ReadOnly Property MAILING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAILING_ADDRESS
            End Get
        End Property

        Public ReadOnly Property MAILING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAILING_CITY
            End Get
        End Property

        Public ReadOnly Property MAILING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAILING_STATE
            End Get
        End Property

        Public ReadOnly Property MAILING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAILING_ZIP
            End Get
        End Property

        Public ReadOnly Property MILEAGE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMILEAGE_RATE
            End Get
        End Property

        Public ReadOnly Property PAYMENT_BASE_AMOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_BASE_AMOUNT
            End Get
        End Property

        Public ReadOnly Property PAYMENT_TAX_PAIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_TAX_PAID
            End Get
        End Property

        Public ReadOnly Property PAYMENTS_TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENTS_TOTAL
            End Get
        End Property

        Public ReadOnly Property PICKUP_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_ADDRESS
            End Get
        End Property

        Public ReadOnly Property PICKUP_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_CITY
            End Get
        End Property

        Public ReadOnly Property PICKUP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_DISTANCE
            End Get
        End Property

        Public ReadOnly Property PICKUP_LOCATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_LOCATION
            End Get
        End Property

        Public ReadOnly Property PICKUP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_RATE
            End Get
        End Property

        Public ReadOnly Property PICKUP_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_STATE
            End Get
        End Property

        Public ReadOnly Property PICKUP_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_ZIP
            End Get
        End Property

        Public ReadOnly Property PO_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPO_NUMBER
            End Get
        End Property

        Public ReadOnly Property RTTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRTTO
            End Get
        End Property

        Public ReadOnly Property STREET_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTREET_ADDRESS
            End Get
        End Property

        Public ReadOnly Property STREET_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTREET_CITY
            End Get
        End Property

        Public ReadOnly Property STREET_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTREET_STATE
            End Get
        End Property

        Public ReadOnly Property STREET_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTREET_ZIP
            End Get
        End Property

        Public ReadOnly Property TAX_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAX_ID
            End Get
        End Property

        Public ReadOnly Property COMPANY_BASE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_BASE_RATE
            End Get
        End Property

        Public ReadOnly Property COMPANY_TAX_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_TAX_RATE
            End Get
        End Property

        Public ReadOnly Property TRANSPORT_BASE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRANSPORT_BASE_RATE
            End Get
        End Property

        Public ReadOnly Property TRANSPORT_TAX_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRANSPORT_TAX_RATE
            End Get
        End Property

        Public ReadOnly Property TOTAL_ALLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_ALL
            End Get
        End Property

        Public ReadOnly Property TOTAL_CHARGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_CHARGE
            End Get
        End Property

        Public ReadOnly Property TOTAL_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_DISTANCE
            End Get
        End Property

        Public ReadOnly Property TOTAL_TAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_TAX
            End Get
        End Property

        Public ReadOnly Property TOW_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOW_END
            End Get
        End Property

        Public ReadOnly Property TOW_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOW_START
            End Get
        End Property

        Public ReadOnly Property TRUCK_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRUCK_NUMBER
            End Get
        End Property

        Public ReadOnly Property VEHICLE_BODYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_BODY
            End Get
        End Property
    End Class

    Partial Public Class qry_TRANSPORT_PRINT_DATARow

        ''' <summary>
        ''' Declared Friend, so these rows are built from a DataRowBuilder inside this assembly
        ''' rather than constructed directly by outside callers.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast succeeds only when the builder belongs to a
            ' qry_TRANSPORT_PRINT_DATADataTable; for any other table it throws
            ' InvalidCastException here.
            Me.tableqry_TRANSPORT_PRINT_DATA = CType(Me.Table, qry_TRANSPORT_PRINT_DATADataTable)
        End Sub
    End Class

    Partial Public Class tbl_BILLINGDataTable

        ''' <summary>
        ''' Sets TableName to tbl_BILLING before the columns are set up. This is the key under which
        ''' the DataSet's InitVars finds the table.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "tbl_BILLING"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' BILLING_ADDRESS and its BILLING_BILLING_ and BILLING_MAILING_ variants are three
        ''' separate columns, and each property returns only its own field.
        ''' </summary>
        Public ReadOnly Property BILLING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_ADDRESS
            End Get
        End Property

        Public ReadOnly Property BILLING_BASEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_BASE
            End Get
        End Property

        Public ReadOnly Property BILLING_BILLING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_BILLING_ADDRESS
            End Get
        End Property

        Public ReadOnly Property BILLING_BILLING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_BILLING_CITY
            End Get
        End Property

        Public ReadOnly Property BILLING_BILLING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_BILLING_STATE
            End Get
        End Property

        Public ReadOnly Property BILLING_BILLING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_BILLING_ZIP
            End Get
        End Property

        Public ReadOnly Property BILLING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_CITY
            End Get
        End Property

        Public ReadOnly Property BILLING_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_CODE
            End Get
        End Property

        Public ReadOnly Property BILLING_FAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_FAX
            End Get
        End Property

        ''' <summary>
        ''' The BILLING_MAILING_ group matches the BILLING_BILLING_ group column for column:
        ''' address, city, state and zip.
        ''' </summary>
        Public ReadOnly Property BILLING_MAILING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_MAILING_ADDRESS
            End Get
        End Property

        Public ReadOnly Property BILLING_MAILING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_MAILING_CITY
            End Get
        End Property

        Public ReadOnly Property BILLING_MAILING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_MAILING_STATE
            End Get
        End Property

        Public ReadOnly Property BILLING_MAILING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_MAILING_ZIP
            End Get
        End Property

        Public ReadOnly Property BILLING_METHODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_METHOD
            End Get
        End Property

        Public ReadOnly Property BILLING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_NAME
            End Get
        End Property

        Public ReadOnly Property BILLING_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_PHONE
            End Get
        End Property

        Public ReadOnly Property BILLING_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_RATE
            End Get
        End Property

        Public ReadOnly Property BILLING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_STATE
            End Get
        End Property

        Public ReadOnly Property BILLING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_ZIP
            End Get
        End Property

        Public ReadOnly Property INACTIVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINACTIVE
            End Get
        End Property

        Public ReadOnly Property BILLING_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_COMMENTS
            End Get
        End Property

        Public ReadOnly Property BILLING_COMPANYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_COMPANY
            End Get
        End Property

        Public ReadOnly Property BILLING_DISCOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_DISCOUNT
            End Get
        End Property

        Public ReadOnly Property BILLING_DROP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_DROP_RATE
            End Get
        End Property

        Public ReadOnly Property BILLING_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_EMAIL
            End Get
        End Property

        Public ReadOnly Property BILLING_PICKUP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_PICKUP_RATE
            End Get
        End Property

        Public ReadOnly Property BILLING_SPIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_SPID
            End Get
        End Property

        Public ReadOnly Property BILLING_ACCT_REPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_ACCT_REP
            End Get
        End Property

        ''' <summary>
        ''' Shorthand for Rows.Count. For an empty table it is 0, and any Item call then throws.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given index to tbl_BILLINGRow. The index must be from 0 to Count -
        ''' 1, so with 5 rows Item(4) is the last valid call.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tbl_BILLINGRow
            Get
                Return CType(Me.Rows(index), tbl_BILLINGRow)
            End Get
        End Property

        ''' <summary>
        ''' All four events share tbl_BILLINGRowChangeEventHandler, so one method with that
        ''' signature can be attached to any of them. A handler tells changes apart by the Action in
        ''' the event arguments.
        ''' </summary>
        Public Event tbl_BILLINGRowChanging As tbl_BILLINGRowChangeEventHandler

        Public Event tbl_BILLINGRowChanged As tbl_BILLINGRowChangeEventHandler

        Public Event tbl_BILLINGRowDeleting As tbl_BILLINGRowChangeEventHandler

        Public Event tbl_BILLINGRowDeleted As tbl_BILLINGRowChangeEventHandler
    End Class

    Partial Public Class tbl_RC_DATARow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Set once by the constructor from Me.Table. A DataRow cannot move to another table, so
        ''' this value stays valid for the life of the row.
        ''' </summary>
        Private tabletbl_RC_DATA As tbl_RC_DATADataTable

        ''' <summary>
        ''' Declared Friend and takes a DataRowBuilder, so tbl_RC_DATA rows are made through the
        ''' table rather than by outside callers.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Like the other row classes, casts the typed table reference from Me.Table, which
            ' MyBase.New(rb) has just set.
            Me.tabletbl_RC_DATA = CType(Me.Table, tbl_RC_DATADataTable)
        End Sub
    End Class
End Class
