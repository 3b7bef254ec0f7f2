' The members of typed DataSet DS_Print_Property that none of its pieces declares, in the form of the generated ones.
Partial Public Class DS_Print_Property

    ''' <summary>
    ''' Wraps table creation in BeginInit/EndInit so the DataSet treats InitClass as one
    ''' initialisation step. The typed table fields are first set only inside InitClass.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub
    ''' <summary>
    ''' Typed reference to the company table in Tables. InitClass sets it when the DataSet is built,
    ''' and InitVars sets it after cloning, so it must point at the table inside this instance's own
    ''' collection.
    ''' </summary>
    Private tabletbl_COMPANY_INFO As tbl_COMPANY_INFODataTable

    ''' <summary>
    ''' Returns the cached field without a Tables lookup, so it is Nothing if the field was never
    ''' bound.
    ''' </summary>
    Public ReadOnly Property tbl_COMPANY_INFO() As tbl_COMPANY_INFODataTable
        Get
            Return Me.tabletbl_COMPANY_INFO
        End Get
    End Property

    ''' <summary>
    ''' Signature of the row-change events that the company table declares. The handler receives the
    ''' row and the DataRowAction packed in tbl_COMPANY_INFORowChangeEvent.
    ''' </summary>
    Public Delegate Sub tbl_COMPANY_INFORowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_COMPANY_INFORowChangeEvent)

    ''' <summary>
    ''' Read-only event payload: row and action are fixed at construction and only exposed through
    ''' getters.
    ''' </summary>
    Public Class tbl_COMPANY_INFORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_COMPANY_INFORow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the pair as given. Neither argument is checked, so Row may be Nothing.
        ''' </summary>
        Public Sub New(ByVal row As tbl_COMPANY_INFORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_COMPANY_INFORow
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
    ''' Same role as the company field, for tbl_PROPERTY: bound in InitClass and rebound by name in
    ''' InitVars.
    ''' </summary>
    Private tabletbl_PROPERTY As tbl_PROPERTYDataTable

    Public ReadOnly Property tbl_PROPERTY() As tbl_PROPERTYDataTable
        Get
            Return Me.tabletbl_PROPERTY
        End Get
    End Property

    ''' <summary>
    ''' Mirrors the company delegate, with the property-table event payload.
    ''' </summary>
    Public Delegate Sub tbl_PROPERTYRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_PROPERTYRowChangeEvent)

    ''' <summary>
    ''' Same shape as the company payload, holding a tbl_PROPERTYRow instead.
    ''' </summary>
    Public Class tbl_PROPERTYRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_PROPERTYRow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_PROPERTYRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_PROPERTYRow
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
    ''' Creates each typed table, keeps it in its field, then adds it to Tables. Adding two tables
    ''' with the same name makes Tables.Add throw DuplicateNameException, so each table class must
    ''' carry its own distinct name.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DS_Print_Property"
        Me.tabletbl_COMPANY_INFO = New tbl_COMPANY_INFODataTable()
        MyBase.Tables.Add(Me.tabletbl_COMPANY_INFO)
        Me.tabletbl_PROPERTY = New tbl_PROPERTYDataTable()
        MyBase.Tables.Add(Me.tabletbl_PROPERTY)
    End Sub

    ''' <summary>
    ''' Rebinds the typed fields to tables already in the collection, matched by name. A missing
    ''' name leaves the field Nothing and skips that table's own InitVars.
    ''' </summary>
    Friend Sub InitVars()
        ' CType throws InvalidCastException if a table with this name exists but is of another
        ' class.
        Me.tabletbl_COMPANY_INFO = CType(MyBase.Tables("tbl_COMPANY_INFO"), tbl_COMPANY_INFODataTable)
        If Me.tabletbl_COMPANY_INFO IsNot Nothing Then Me.tabletbl_COMPANY_INFO.InitVars()
        Me.tabletbl_PROPERTY = CType(MyBase.Tables("tbl_PROPERTY"), tbl_PROPERTYDataTable)
        If Me.tabletbl_PROPERTY IsNot Nothing Then Me.tabletbl_PROPERTY.InitVars()
    End Sub

    ''' <summary>
    ''' The base Clone returns a DS_Print_Property that holds copied tables. InitVars then points
    ''' the clone's typed fields at the tables in the clone's own Tables collection, found by name,
    ''' so its typed properties return its own tables.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DS_Print_Property = CType(MyBase.Clone(), DS_Print_Property)
        cln.InitVars()
        Return cln
    End Function

    Partial Public Class tbl_COMPANY_INFODataTable
        ''' <summary>
        ''' Column references behind the *Column properties. Each stays Nothing until assigned.
        ''' </summary>
        Private columnAUCTION_ADDRESS As Global.System.Data.DataColumn
        Private columnAUCTION_CITY As Global.System.Data.DataColumn
        Private columnAUCTION_STATE As Global.System.Data.DataColumn
        Private columnAUCTION_TIME As Global.System.Data.DataColumn
        Private columnAUCTION_ZIP As Global.System.Data.DataColumn
        Private columnAUTHORIZED_AGENT As Global.System.Data.DataColumn
        Private columnBASE_RATE As Global.System.Data.DataColumn
        Private columnCOMPANY_COUNTY As Global.System.Data.DataColumn
        Private columnCOMPANY_FAX As Global.System.Data.DataColumn
        Private columnCOMPANY_NAME As Global.System.Data.DataColumn
        Private columnCOMPANY_PHONE As Global.System.Data.DataColumn
        Private columnCOMPANY_STATE As Global.System.Data.DataColumn
        Private columnFINANCE_CHARGE As Global.System.Data.DataColumn
        Private columnLATE_FEE As Global.System.Data.DataColumn
        Private columnMAILING_ADDRESS As Global.System.Data.DataColumn
        Private columnMAILING_CITY As Global.System.Data.DataColumn
        Private columnMAILING_STATE As Global.System.Data.DataColumn
        Private columnMAILING_ZIP As Global.System.Data.DataColumn
        Private columnMILEAGE_RATE As Global.System.Data.DataColumn
        Private columnRTTO As Global.System.Data.DataColumn
        Private columnSTREET_ADDRESS As Global.System.Data.DataColumn
        Private columnSTREET_CITY As Global.System.Data.DataColumn
        Private columnSTREET_STATE As Global.System.Data.DataColumn
        Private columnSTREET_ZIP As Global.System.Data.DataColumn
        Private columnTAX_ID As Global.System.Data.DataColumn
        Private columnTAX_RATE As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set before the Begin/EndInit block, so the table already has the name that
        ''' DS_Print_Property.InitVars looks it up by.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "tbl_COMPANY_INFO"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Like every *Column property here, returns the cached field rather than looking the
        ''' column up in Columns by name.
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

        Public ReadOnly Property BASE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASE_RATE
            End Get
        End Property

        Public ReadOnly Property COMPANY_COUNTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_COUNTY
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

        Public ReadOnly Property COMPANY_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_STATE
            End Get
        End Property

        Public ReadOnly Property FINANCE_CHARGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFINANCE_CHARGE
            End Get
        End Property

        Public ReadOnly Property LATE_FEEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLATE_FEE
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

        Public ReadOnly Property TAX_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAX_RATE
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count of this table, so 0 for an empty table.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes Rows by position and casts to the typed row. An index outside 0 to Count-1
        ''' throws IndexOutOfRangeException, and a row of another class throws InvalidCastException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tbl_COMPANY_INFORow
            Get
                Return CType(Me.Rows(index), tbl_COMPANY_INFORow)
            End Get
        End Property

        ''' <summary>
        ''' Declared with the delegate above. Handlers of this event and of the Changed one below
        ''' see the row and the DataRowAction through the event payload.
        ''' </summary>
        Public Event tbl_COMPANY_INFORowChanging As tbl_COMPANY_INFORowChangeEventHandler

        Public Event tbl_COMPANY_INFORowChanged As tbl_COMPANY_INFORowChangeEventHandler
    End Class

    Partial Public Class tbl_PROPERTYRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed table this row belongs to, cached once at construction.
        ''' </summary>
        Private tabletbl_PROPERTY As tbl_PROPERTYDataTable

        ''' <summary>
        ''' Friend, so only code in this assembly can build rows, each from a DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already tied the row to its table through the builder. The
            ' cast throws InvalidCastException if the row is built for a table of another class.
            Me.tabletbl_PROPERTY = CType(Me.Table, tbl_PROPERTYDataTable)
        End Sub
    End Class
End Class
