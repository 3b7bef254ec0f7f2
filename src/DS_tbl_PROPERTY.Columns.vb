' The members of typed DataSet DS_tbl_PROPERTY that none of its pieces declares, in the form of the generated ones.
Partial Public Class DS_tbl_PROPERTY

    ''' <summary>
    ''' BeginInit and EndInit wrap InitClass so that both tables are created and added as one
    ''' initialization. The cached table fields are set before any property can read them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub
    ''' <summary>
    ''' This field caches the company-info table. InitClass sets it, and InitVars resets it after
    ''' cloning, so the property below never has to search Tables by name.
    ''' </summary>
    Private tabletbl_COMPANY_INFO As tbl_COMPANY_INFODataTable

    ''' <summary>
    ''' This returns Nothing only if InitVars ran on a copy whose Tables holds no table named
    ''' tbl_COMPANY_INFO.
    ''' </summary>
    Public ReadOnly Property tbl_COMPANY_INFO() As tbl_COMPANY_INFODataTable
        Get
            Return Me.tabletbl_COMPANY_INFO
        End Get
    End Property

    ''' <summary>
    ''' This is the handler signature for company-info row events. The second argument carries the
    ''' affected row and the action applied to it.
    ''' </summary>
    Public Delegate Sub tbl_COMPANY_INFORowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_COMPANY_INFORowChangeEvent)

    ''' <summary>
    ''' These event arguments are immutable. The row and action are stored once in the constructor
    ''' and exposed only through read-only properties.
    ''' </summary>
    Public Class tbl_COMPANY_INFORowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_COMPANY_INFORow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Neither argument is checked, so a handler can receive Nothing as the row if a caller
        ''' passes it.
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
    ''' This field caches the property table. It follows the same rules as the company-info field:
    ''' InitClass sets it and InitVars re-points it.
    ''' </summary>
    Private tabletbl_PROPERTY As tbl_PROPERTYDataTable

    Public ReadOnly Property tbl_PROPERTY() As tbl_PROPERTYDataTable
        Get
            Return Me.tabletbl_PROPERTY
        End Get
    End Property

    ''' <summary>
    ''' This handler signature matches the four row events declared on the property table.
    ''' </summary>
    Public Delegate Sub tbl_PROPERTYRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_PROPERTYRowChangeEvent)

    ''' <summary>
    ''' These are read-only event arguments pairing a property row with the DataRowAction that was
    ''' applied to it.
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
    ''' Each table is created, added to Tables, and stored in its field, in a fixed order. Company
    ''' info becomes Tables(0) and property becomes Tables(1), and any code that indexes Tables by
    ''' position relies on that order.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DS_tbl_PROPERTY"
        Me.tabletbl_COMPANY_INFO = New tbl_COMPANY_INFODataTable()
        MyBase.Tables.Add(Me.tabletbl_COMPANY_INFO)
        Me.tabletbl_PROPERTY = New tbl_PROPERTYDataTable()
        MyBase.Tables.Add(Me.tabletbl_PROPERTY)
    End Sub

    ''' <summary>
    ''' Both fields are re-read from Tables by name. A missing name gives Nothing, and the If guard
    ''' then skips that table's InitVars. A table with the right name but a different type makes
    ''' CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tabletbl_COMPANY_INFO = CType(MyBase.Tables("tbl_COMPANY_INFO"), tbl_COMPANY_INFODataTable)
        If Me.tabletbl_COMPANY_INFO IsNot Nothing Then Me.tabletbl_COMPANY_INFO.InitVars()
        Me.tabletbl_PROPERTY = CType(MyBase.Tables("tbl_PROPERTY"), tbl_PROPERTYDataTable)
        If Me.tabletbl_PROPERTY IsNot Nothing Then Me.tabletbl_PROPERTY.InitVars()
    End Sub

    ''' <summary>
    ''' DataSet.Clone copies structure but no rows. Calling InitVars on the copy then points its
    ''' cached fields, and each table's column fields, at the tables in the copy's own Tables
    ''' collection.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DS_tbl_PROPERTY = CType(MyBase.Clone(), DS_tbl_PROPERTY)
        cln.InitVars()
        Return cln
    End Function

    Partial Public Class tbl_COMPANY_INFODataTable
        ''' <summary>
        ''' There are twenty-six cached column references, one per column. The Column properties
        ''' below return these fields directly, so each one is Nothing until it is assigned.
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
        ''' TableName is set before InitClass runs, so the table already carries the name
        ''' tbl_COMPANY_INFO that the dataset's InitVars uses to find it again after a clone.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "tbl_COMPANY_INFO"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' This returns the cached field rather than looking the column up in Columns, so it
        ''' reflects whatever was last assigned to that field.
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

        ''' <summary>
        ''' The finance-charge column is returned from its cached field, the same way as every other
        ''' column accessor in this table.
        ''' </summary>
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

        ''' <summary>
        ''' This returns Rows.Count, which also counts rows marked Deleted that have not yet been
        ''' accepted.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' This casts the DataRowCollection entry to the typed row. With two rows, Item(1) is the
        ''' last row and Item(2) throws IndexOutOfRangeException. A row of another type would throw
        ''' InvalidCastException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tbl_COMPANY_INFORow
            Get
                Return CType(Me.Rows(index), tbl_COMPANY_INFORow)
            End Get
        End Property

        ''' <summary>
        ''' Handlers for this event receive the company-info row-change arguments defined above.
        ''' </summary>
        Public Event tbl_COMPANY_INFORowChanging As tbl_COMPANY_INFORowChangeEventHandler
    End Class

    Partial Public Class tbl_PROPERTYDataTable

        ''' <summary>
        ''' The property-table accessors each return a column field that this table's InitVars fills
        ''' by name.
        ''' </summary>
        Public ReadOnly Property PROPERTY_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_ADDRESS
            End Get
        End Property

        Public ReadOnly Property PROPERTY_BILLING_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_BILLING_CODE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_BILLING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_BILLING_NAME
            End Get
        End Property

        Public ReadOnly Property PROPERTY_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_CITY
            End Get
        End Property

        Public ReadOnly Property PROPERTY_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_COMMENTS
            End Get
        End Property

        Public ReadOnly Property PROPERTY_COMPANYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_COMPANY
            End Get
        End Property

        Public ReadOnly Property PROPERTY_CONTRACT_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_CONTRACT_TYPE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_COURTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_COURT
            End Get
        End Property

        ''' <summary>
        ''' The daily-rate column comes from its cached field, so it is Nothing if InitVars found no
        ''' column with that name.
        ''' </summary>
        Public ReadOnly Property PROPERTY_DAILY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_DAILY_RATE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_DESCRIPTION
            End Get
        End Property

        Public ReadOnly Property PROPERTY_EFFECTIVE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_EFFECTIVE_DATE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_FAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_FAX
            End Get
        End Property

        Public ReadOnly Property PROPERTY_HOURLY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_HOURLY_RATE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_INACTIVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_INACTIVE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_MAILING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_MAILING_ADDRESS
            End Get
        End Property

        Public ReadOnly Property PROPERTY_MAILING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_MAILING_CITY
            End Get
        End Property

        Public ReadOnly Property PROPERTY_MAILING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_MAILING_STATE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_MAILING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_MAILING_ZIP
            End Get
        End Property

        Public ReadOnly Property PROPERTY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_NAME
            End Get
        End Property

        Public ReadOnly Property PROPERTY_OWNER_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_ADDRESS
            End Get
        End Property

        Public ReadOnly Property PROPERTY_OWNER_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_CITY
            End Get
        End Property

        Public ReadOnly Property PROPERTY_OWNER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_NAME
            End Get
        End Property

        Public ReadOnly Property PROPERTY_OWNER_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_PHONE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_OWNER_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_STATE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_OWNER_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_ZIP
            End Get
        End Property

        Public ReadOnly Property PROPERTY_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_PHONE
            End Get
        End Property

        ''' <summary>
        ''' The renewal-date column accessor follows the same pattern as the other cached-field
        ''' accessors.
        ''' </summary>
        Public ReadOnly Property PROPERTY_RENEWAL_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_RENEWAL_DATE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_STATE
            End Get
        End Property

        Public ReadOnly Property PROPERTY_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_ZIP
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count here includes rows that are marked Deleted but not yet accepted, so it can be
        ''' larger than the number of live rows.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Any index outside 0 to Count minus 1 throws IndexOutOfRangeException. The cast expects
        ''' every row in this table to be a tbl_PROPERTYRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tbl_PROPERTYRow
            Get
                Return CType(Me.Rows(index), tbl_PROPERTYRow)
            End Get
        End Property

        ''' <summary>
        ''' The four events come in before-and-after pairs for changes and deletes, and all of them
        ''' share one handler type and one argument class.
        ''' </summary>
        Public Event tbl_PROPERTYRowChanging As tbl_PROPERTYRowChangeEventHandler

        Public Event tbl_PROPERTYRowChanged As tbl_PROPERTYRowChangeEventHandler

        Public Event tbl_PROPERTYRowDeleting As tbl_PROPERTYRowChangeEventHandler

        Public Event tbl_PROPERTYRowDeleted As tbl_PROPERTYRowChangeEventHandler

        ''' <summary>
        ''' All thirty column fields are rebound by looking each name up in Columns.
        ''' DataColumnCollection returns Nothing for an unknown name, so a missing column leaves its
        ''' field as Nothing instead of throwing here.
        ''' </summary>
        Friend Sub InitVars()
            ' PROPERTY_ACCOUNT_NUMBER is looked up by name like the rest. The row's
            ' PROPERTY_ACCOUNT_NUMBER property reads the same column by name, independently of
            ' this field.
            Me.columnPROPERTY_ACCOUNT_NUMBER = MyBase.Columns("PROPERTY_ACCOUNT_NUMBER")
            Me.columnPROPERTY_ADDRESS = MyBase.Columns("PROPERTY_ADDRESS")
            Me.columnPROPERTY_BILLING_CODE = MyBase.Columns("PROPERTY_BILLING_CODE")
            Me.columnPROPERTY_BILLING_NAME = MyBase.Columns("PROPERTY_BILLING_NAME")
            Me.columnPROPERTY_CITY = MyBase.Columns("PROPERTY_CITY")
            Me.columnPROPERTY_COMMENTS = MyBase.Columns("PROPERTY_COMMENTS")
            Me.columnPROPERTY_COMPANY = MyBase.Columns("PROPERTY_COMPANY")
            Me.columnPROPERTY_CONTRACT_TYPE = MyBase.Columns("PROPERTY_CONTRACT_TYPE")
            Me.columnPROPERTY_COURT = MyBase.Columns("PROPERTY_COURT")
            Me.columnPROPERTY_DAILY_RATE = MyBase.Columns("PROPERTY_DAILY_RATE")
            Me.columnPROPERTY_DESCRIPTION = MyBase.Columns("PROPERTY_DESCRIPTION")
            Me.columnPROPERTY_EFFECTIVE_DATE = MyBase.Columns("PROPERTY_EFFECTIVE_DATE")
            Me.columnPROPERTY_FAX = MyBase.Columns("PROPERTY_FAX")
            Me.columnPROPERTY_HOURLY_RATE = MyBase.Columns("PROPERTY_HOURLY_RATE")
            Me.columnPROPERTY_INACTIVE = MyBase.Columns("PROPERTY_INACTIVE")
            Me.columnPROPERTY_MAILING_ADDRESS = MyBase.Columns("PROPERTY_MAILING_ADDRESS")
            Me.columnPROPERTY_MAILING_CITY = MyBase.Columns("PROPERTY_MAILING_CITY")
            Me.columnPROPERTY_MAILING_STATE = MyBase.Columns("PROPERTY_MAILING_STATE")
            Me.columnPROPERTY_MAILING_ZIP = MyBase.Columns("PROPERTY_MAILING_ZIP")
            Me.columnPROPERTY_NAME = MyBase.Columns("PROPERTY_NAME")
            Me.columnPROPERTY_OWNER_ADDRESS = MyBase.Columns("PROPERTY_OWNER_ADDRESS")
            Me.columnPROPERTY_OWNER_CITY = MyBase.Columns("PROPERTY_OWNER_CITY")
            Me.columnPROPERTY_OWNER_NAME = MyBase.Columns("PROPERTY_OWNER_NAME")
            Me.columnPROPERTY_OWNER_PHONE = MyBase.Columns("PROPERTY_OWNER_PHONE")
            Me.columnPROPERTY_OWNER_STATE = MyBase.Columns("PROPERTY_OWNER_STATE")
            Me.columnPROPERTY_OWNER_ZIP = MyBase.Columns("PROPERTY_OWNER_ZIP")
            Me.columnPROPERTY_PHONE = MyBase.Columns("PROPERTY_PHONE")
            Me.columnPROPERTY_RENEWAL_DATE = MyBase.Columns("PROPERTY_RENEWAL_DATE")
            Me.columnPROPERTY_STATE = MyBase.Columns("PROPERTY_STATE")
            Me.columnPROPERTY_ZIP = MyBase.Columns("PROPERTY_ZIP")
        End Sub
    End Class

    Partial Public Class tbl_PROPERTYRow

        ''' <summary>
        ''' The row caches its owning table, cast to the typed table. A row built for a table of any
        ''' other type throws InvalidCastException here.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_PROPERTY = CType(Me.Table, tbl_PROPERTYDataTable)
        End Sub

        Public Property PROPERTY_ACCOUNT_NUMBER() As String
            Get
                ' The column is read by name and converted implicitly to String. A DBNull value
                ' throws InvalidCastException, so check for null before reading rows that may lack
                ' an account number.
                Return Me("PROPERTY_ACCOUNT_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("PROPERTY_ACCOUNT_NUMBER") = value
            End Set
        End Property

        Public Property PROPERTY_BILLING_NAME() As String
            Get
                ' As with the other getters, the Object is converted implicitly and a DBNull
                ' billing name throws InvalidCastException.
                Return Me("PROPERTY_BILLING_NAME")
            End Get
            Set(ByVal value As String)
                Me("PROPERTY_BILLING_NAME") = value
            End Set
        End Property

        Public Property PROPERTY_ADDRESS() As String
            Get
                ' The address is read by column name rather than through the cached column field,
                ' so it works even if that field is Nothing.
                Return Me("PROPERTY_ADDRESS")
            End Get
            Set(ByVal value As String)
                Me("PROPERTY_ADDRESS") = value
            End Set
        End Property
    End Class
End Class
