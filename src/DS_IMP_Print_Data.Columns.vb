' The members of typed DataSet DS_IMP_Print_Data that none of its pieces declares, in the form of the generated ones.
Partial Public Class DS_IMP_Print_Data

    ''' <summary>
    ''' Handler signature for events reporting a change to one qry_CHARGES_IMPOUND_TOTALRow; the
    ''' same pairing of a delegate with an EventArgs class repeats below for each row type of this
    ''' data set.
    ''' </summary>
    Public Delegate Sub qry_CHARGES_IMPOUND_TOTALRowChangeEventHandler(ByVal sender As Object, ByVal e As qry_CHARGES_IMPOUND_TOTALRowChangeEvent)

    ''' <summary>
    ''' The row and action are fixed in the constructor and exposed only through read-only
    ''' properties, so a handler cannot replace the row it was given.
    ''' </summary>
    Public Class qry_CHARGES_IMPOUND_TOTALRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Holds a reference to the affected row, so a handler reading it sees the row's current
        ''' state at the time of reading.
        ''' </summary>
        Private eventRow As qry_CHARGES_IMPOUND_TOTALRow
        ''' <summary>
        ''' Tells which kind of change happened, such as Add, Change, Delete or Commit, so one
        ''' handler type can serve changing, changed, deleting and deleted notifications.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both arguments without checks; a Nothing row is accepted and Row later returns
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal row As qry_CHARGES_IMPOUND_TOTALRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' If Action is Delete and the row is already deleted, its current values can no longer be
        ''' read (DeletedRowInaccessibleException); read DataRowVersion.Original instead.
        ''' </summary>
        Public ReadOnly Property Row() As qry_CHARGES_IMPOUND_TOTALRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Compare against DataRowAction members; an instance built with the default enum value
        ''' reports DataRowAction.Nothing, whose value is 0.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same delegate and EventArgs pairing for qry_IMPOUND_PRINT_DATARow, the row type that
    ''' qry_IMPOUND_PRINT_DATADataTable creates in NewRowFromBuilder further down.
    ''' </summary>
    Public Delegate Sub qry_IMPOUND_PRINT_DATARowChangeEventHandler(ByVal sender As Object, ByVal e As qry_IMPOUND_PRINT_DATARowChangeEvent)

    ''' <summary>
    ''' Carries a typed row, so a handler can use qry_IMPOUND_PRINT_DATARow members such as
    ''' AGENCY_FLAT without a cast.
    ''' </summary>
    Public Class qry_IMPOUND_PRINT_DATARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As qry_IMPOUND_PRINT_DATARow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' The row is kept by reference, so values written through e.Row in a handler change the
        ''' table's own row.
        ''' </summary>
        Public Sub New(ByVal row As qry_IMPOUND_PRINT_DATARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Nothing is returned when the constructor was given Nothing.
        ''' </summary>
        Public ReadOnly Property Row() As qry_IMPOUND_PRINT_DATARow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The action is fixed at construction and cannot change during event dispatch.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delegate for qry_PAYMENTS_IMPOUND_TOTALRow change notifications.
    ''' </summary>
    Public Delegate Sub qry_PAYMENTS_IMPOUND_TOTALRowChangeEventHandler(ByVal sender As Object, ByVal e As qry_PAYMENTS_IMPOUND_TOTALRowChangeEvent)

    ''' <summary>
    ''' Shaped exactly like qry_CHARGES_IMPOUND_TOTALRowChangeEvent; only the row type differs,
    ''' which keeps handlers for the two totals apart by signature.
    ''' </summary>
    Public Class qry_PAYMENTS_IMPOUND_TOTALRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As qry_PAYMENTS_IMPOUND_TOTALRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' No validation of either argument: a Nothing row or any DataRowAction value is accepted.
        ''' </summary>
        Public Sub New(ByVal row As qry_PAYMENTS_IMPOUND_TOTALRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed as qry_PAYMENTS_IMPOUND_TOTALRow, so no cast from DataRow is needed in handlers.
        ''' </summary>
        Public ReadOnly Property Row() As qry_PAYMENTS_IMPOUND_TOTALRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Check this before reading Row values, since a deleted row's current values cannot be
        ''' read.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for tbl_BILLINGRow changes; the column objects exposed by
    ''' tbl_BILLINGDataTable below can be passed to e.Row(...) and e.Row.IsNull(...).
    ''' </summary>
    Public Delegate Sub tbl_BILLINGRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_BILLINGRowChangeEvent)

    ''' <summary>
    ''' Same immutable row-plus-action carrier as the other change event classes, typed for
    ''' tbl_BILLINGRow.
    ''' </summary>
    Public Class tbl_BILLINGRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_BILLINGRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Keeps references only; no values are read from the row here, so constructing the event
        ''' never throws on a deleted row.
        ''' </summary>
        Public Sub New(ByVal row As tbl_BILLINGRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row's Table is the tbl_BILLING table it belongs to while it is attached.
        ''' </summary>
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
    ''' Delegate for tbl_INTERESTED_PARTIESRow change notifications.
    ''' </summary>
    Public Delegate Sub tbl_INTERESTED_PARTIESRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_INTERESTED_PARTIESRowChangeEvent)

    ''' <summary>
    ''' Row-plus-action carrier typed for tbl_INTERESTED_PARTIESRow.
    ''' </summary>
    Public Class tbl_INTERESTED_PARTIESRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_INTERESTED_PARTIESRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' The row's Table can safely be treated as tbl_INTERESTED_PARTIESDataTable, because the
        ''' row constructor further down performs that cast and would already have thrown otherwise.
        ''' </summary>
        Public Sub New(ByVal row As tbl_INTERESTED_PARTIESRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the exact row object stored by the constructor.
        ''' </summary>
        Public ReadOnly Property Row() As tbl_INTERESTED_PARTIESRow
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
    ''' Handler type used by the four events tbl_LIEN_CARowChanging, tbl_LIEN_CARowChanged,
    ''' tbl_LIEN_CARowDeleting and tbl_LIEN_CARowDeleted declared on tbl_LIEN_CADataTable below.
    ''' </summary>
    Public Delegate Sub tbl_LIEN_CARowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_LIEN_CARowChangeEvent)

    ''' <summary>
    ''' Event data passed to those four tbl_LIEN_CA events.
    ''' </summary>
    Public Class tbl_LIEN_CARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_LIEN_CARow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action unchanged; Nothing is accepted for the row.
        ''' </summary>
        Public Sub New(ByVal row As tbl_LIEN_CARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The same row the table's Item(index) accessor returns, typed as tbl_LIEN_CARow.
        ''' </summary>
        Public ReadOnly Property Row() As tbl_LIEN_CARow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Distinguishes a deletion from an edit when one handler is attached to several of the
        ''' four tbl_LIEN_CA events.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delegate for tbl_LIEN_INRow changes; rows of that type come from
    ''' tbl_LIEN_INDataTable.NewRowFromBuilder below.
    ''' </summary>
    Public Delegate Sub tbl_LIEN_INRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_LIEN_INRowChangeEvent)

    ''' <summary>
    ''' Row-plus-action carrier typed for tbl_LIEN_INRow.
    ''' </summary>
    Public Class tbl_LIEN_INRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_LIEN_INRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Keeps the row by reference, so values seen through it follow later edits to the row.
        ''' </summary>
        Public Sub New(ByVal row As tbl_LIEN_INRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' A row built by tbl_LIEN_INDataTable has the six columns that InitClass below adds, e.g.
        ''' IN_ID and IN_INVOICE_NUMBER.
        ''' </summary>
        Public ReadOnly Property Row() As tbl_LIEN_INRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Read-only; the action cannot be changed after construction.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler type for the four tbl_PROPERTY row events declared on tbl_PROPERTYDataTable below.
    ''' </summary>
    Public Delegate Sub tbl_PROPERTYRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_PROPERTYRowChangeEvent)

    ''' <summary>
    ''' Event data for those tbl_PROPERTY events.
    ''' </summary>
    Public Class tbl_PROPERTYRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_PROPERTYRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' No checks on either argument.
        ''' </summary>
        Public Sub New(ByVal row As tbl_PROPERTYRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed as tbl_PROPERTYRow, whose constructor caches its table as tbl_PROPERTYDataTable.
        ''' </summary>
        Public ReadOnly Property Row() As tbl_PROPERTYRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Compare with DataRowAction members, not with raw integers.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delegate for tbl_RC_DATARow change notifications.
    ''' </summary>
    Public Delegate Sub tbl_RC_DATARowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_RC_DATARowChangeEvent)

    ''' <summary>
    ''' Row-plus-action carrier typed for tbl_RC_DATARow.
    ''' </summary>
    Public Class tbl_RC_DATARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_RC_DATARow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both values as given.
        ''' </summary>
        Public Sub New(ByVal row As tbl_RC_DATARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the tbl_RC_DATARow whose constructor already cast its Table to
        ''' tbl_RC_DATADataTable.
        ''' </summary>
        Public ReadOnly Property Row() As tbl_RC_DATARow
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
    ''' Delegate for tbl_VERSIONSRow change notifications.
    ''' </summary>
    Public Delegate Sub tbl_VERSIONSRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_VERSIONSRowChangeEvent)

    ''' <summary>
    ''' Row-plus-action carrier typed for tbl_VERSIONSRow.
    ''' </summary>
    Public Class tbl_VERSIONSRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_VERSIONSRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores both values as given; a Nothing row is kept as Nothing.
        ''' </summary>
        Public Sub New(ByVal row As tbl_VERSIONSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed row, so no cast from DataRow is needed.
        ''' </summary>
        Public ReadOnly Property Row() As tbl_VERSIONSRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Fixed when the event object is created.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class qry_IMPOUND_PRINT_DATADataTable

        ''' <summary>
        ''' Sets TableName before InitClass so columns are added to a table that already has its
        ''' final name; BeginInit and EndInit bracket the setup so the DataTable completes
        ''' initialisation once, at EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "qry_IMPOUND_PRINT_DATA"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Takes only the name from the given table: its columns and rows are not copied and
        ''' InitClass is not called here.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
        End Sub

        ''' <summary>
        ''' Each Column property returns the DataColumn held in its field; indexing a row with that
        ''' object, e.g. row(table.ABANDONEDColumn), skips the name lookup that row("ABANDONED")
        ''' performs and breaks at compile time rather than at run time if the property is renamed.
        ''' </summary>
        Public ReadOnly Property ABANDONEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnABANDONED
            End Get
        End Property

        ''' <summary>
        ''' AGENCY_ and AGENT_ are two separate column groups, each with its own address, city,
        ''' phone, state and zip columns, so pick the accessor by its full name.
        ''' </summary>
        Public ReadOnly Property AGENCY_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_ADDRESS
            End Get
        End Property

        Public ReadOnly Property AGENCY_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_CITY
            End Get
        End Property

        ''' <summary>
        ''' Test row.IsNull(AGENCY_DAILY_RATEColumn) before converting the value; a DBNull cannot be
        ''' converted to a number and throws InvalidCastException in VB conversions.
        ''' </summary>
        Public ReadOnly Property AGENCY_DAILY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_DAILY_RATE
            End Get
        End Property

        ''' <summary>
        ''' AGENCY_FLAT, read through a typed property on qry_IMPOUND_PRINT_DATARow below, is the
        ''' only column of this table with a typed row accessor among these members; the rate
        ''' columns here are reached through their DataColumn objects.
        ''' </summary>
        Public ReadOnly Property AGENCY_HOURLY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_HOURLY_RATE
            End Get
        End Property

        Public ReadOnly Property AGENCY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_NAME
            End Get
        End Property

        Public ReadOnly Property AGENCY_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_PHONE
            End Get
        End Property

        Public ReadOnly Property AGENCY_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_STATE
            End Get
        End Property

        Public ReadOnly Property AGENCY_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_ZIP
            End Get
        End Property

        ''' <summary>
        ''' First accessor of the AGENT_ group; AGENT_ has no rate columns, unlike AGENCY_.
        ''' </summary>
        Public ReadOnly Property AGENT_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_ADDRESS
            End Get
        End Property

        Public ReadOnly Property AGENT_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_CITY
            End Get
        End Property

        Public ReadOnly Property AGENT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_NAME
            End Get
        End Property

        Public ReadOnly Property AGENT_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_PHONE
            End Get
        End Property

        Public ReadOnly Property AGENT_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_STATE
            End Get
        End Property

        Public ReadOnly Property AGENT_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_ZIP
            End Get
        End Property

        ''' <summary>
        ''' AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE and AUCTION_ZIP form one address group;
        ''' AUCTION_NAME_STREET, AUCTION_NAME_CITY, AUCTION_NAME_STATE, AUCTION_NAME_ZIP and
        ''' AUCTION_NAME_PHONE form a second, separate one.
        ''' </summary>
        Public ReadOnly Property AUCTION_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_ADDRESS
            End Get
        End Property

        Public ReadOnly Property AUCTION_ADVERTISEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_ADVERTISED
            End Get
        End Property

        Public ReadOnly Property AUCTION_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_CITY
            End Get
        End Property

        ''' <summary>
        ''' AUCTION_DATE and AUCTION_TIME are separate columns, so reading one never yields the
        ''' other.
        ''' </summary>
        Public ReadOnly Property AUCTION_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_DATE
            End Get
        End Property

        Public ReadOnly Property AUCTION_DRIVER_LICENSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_DRIVER_LICENSE
            End Get
        End Property

        ''' <summary>
        ''' AUCTION_NAME is its own column and is not the prefix group that follows; its street
        ''' column is AUCTION_NAME_STREET, not AUCTION_NAME_ADDRESS.
        ''' </summary>
        Public ReadOnly Property AUCTION_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAME_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_CITY
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAME_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_PHONE
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAME_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_STATE
            End Get
        End Property

        ''' <summary>
        ''' Street column of the AUCTION_NAME_ group; the other group uses AUCTION_ADDRESS for the
        ''' same purpose.
        ''' </summary>
        Public ReadOnly Property AUCTION_NAME_STREETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_STREET
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAME_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_ZIP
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

        ''' <summary>
        ''' AVR_PRINT_DATE, AVR_RETURNED and PRINT_AVR are three distinct columns; the same PRINT_x
        ''' and x_PRINT_DATE naming recurs for NOCAS and NOI further down.
        ''' </summary>
        Public ReadOnly Property AVR_PRINT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAVR_PRINT_DATE
            End Get
        End Property

        Public ReadOnly Property AVR_RETURNEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAVR_RETURNED
            End Get
        End Property

        Public ReadOnly Property BASE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASE_RATE
            End Get
        End Property

        ''' <summary>
        ''' Not the same DataColumn as tbl_BILLINGDataTable.BILLING_ADDRESSColumn below: a
        ''' DataColumn belongs to one table, and indexing a row of another table with it throws
        ''' ArgumentException.
        ''' </summary>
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

        ''' <summary>
        ''' Separate from CALL_TIME, whose accessor sits near the end of this class, outside the
        ''' alphabetical run.
        ''' </summary>
        Public ReadOnly Property CALL_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_NUMBER
            End Get
        End Property

        Public ReadOnly Property CERTIFIED_MAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCERTIFIED_MAIL
            End Get
        End Property

        Public ReadOnly Property COLLECTIONSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLLECTIONS
            End Get
        End Property

        Public ReadOnly Property COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENTS
            End Get
        End Property

        ''' <summary>
        ''' The COMPANY_ accessors here are COUNTY, FAX, NAME, PHONE and STATE.
        ''' </summary>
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
        ''' COURT_ group of six columns: ADDRESS, CITY, NAME, PHONE, STATE and ZIP.
        ''' </summary>
        Public ReadOnly Property COURT_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_ADDRESS
            End Get
        End Property

        Public ReadOnly Property COURT_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_CITY
            End Get
        End Property

        Public ReadOnly Property COURT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_NAME
            End Get
        End Property

        Public ReadOnly Property COURT_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_PHONE
            End Get
        End Property

        Public ReadOnly Property COURT_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_STATE
            End Get
        End Property

        Public ReadOnly Property COURT_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_ZIP
            End Get
        End Property

        ''' <summary>
        ''' DROP_DISTANCE and DROP_RATE are separate columns, paired the same way as PICKUP_DISTANCE
        ''' and PICKUP_RATE further down.
        ''' </summary>
        Public ReadOnly Property DROP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_DISTANCE
            End Get
        End Property

        Public ReadOnly Property DROP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_RATE
            End Get
        End Property

        Public ReadOnly Property EMPLOYEE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPLOYEE_NAME
            End Get
        End Property

        Public ReadOnly Property HOLD_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHOLD_TIME
            End Get
        End Property

        ''' <summary>
        ''' IMPOUND_END and IMPOUND_START are separate columns; alphabetical order puts the START
        ''' accessor after the IMPOUND_LOC_ group.
        ''' </summary>
        Public ReadOnly Property IMPOUND_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_END
            End Get
        End Property

        ''' <summary>
        ''' IMPOUND_LOC is a column of its own, separate from the IMPOUND_LOC_ columns that follow;
        ''' the street column there is IMPOUND_LOC_ST_ADD, not IMPOUND_LOC_ADDRESS.
        ''' </summary>
        Public ReadOnly Property IMPOUND_LOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOC_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC_CITY
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOC_ST_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC_ST_ADD
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOC_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC_STATE
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOC_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC_ZIP
            End Get
        End Property

        Public ReadOnly Property IMPOUND_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_START
            End Get
        End Property

        ''' <summary>
        ''' INCIDENT_NUMBER and INFRACTION_NUMBER are distinct columns with distinct fields.
        ''' </summary>
        Public ReadOnly Property INCIDENT_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINCIDENT_NUMBER
            End Get
        End Property

        Public ReadOnly Property INFRACTION_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFRACTION_NUMBER
            End Get
        End Property

        ''' <summary>
        ''' The column is named INVOICE_NUMBER here, while tbl_LIEN_IN uses IN_INVOICE_NUMBER (a
        ''' String column) and tbl_LIEN_CA exposes CA_INVOICE_NUMBERColumn, so lookups by name must
        ''' use each table's own spelling.
        ''' </summary>
        Public ReadOnly Property INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINVOICE_NUMBER
            End Get
        End Property

        ''' <summary>
        ''' LO_, RO_ and SO_ are three parallel groups with the same six suffixes (ADDRESS, CITY,
        ''' NAME, PHONE, STATE, ZIP); mixing prefixes reads another group's value without any error.
        ''' </summary>
        Public ReadOnly Property LO_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_ADDRESS
            End Get
        End Property

        Public ReadOnly Property LO_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_CITY
            End Get
        End Property

        Public ReadOnly Property LO_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_NAME
            End Get
        End Property

        Public ReadOnly Property LO_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_PHONE
            End Get
        End Property

        Public ReadOnly Property LO_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_STATE
            End Get
        End Property

        Public ReadOnly Property LO_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_ZIP
            End Get
        End Property

        ''' <summary>
        ''' MAILING_ADDRESS, MAILING_CITY, MAILING_STATE and MAILING_ZIP are a separate group from
        ''' the STREET_ columns further down.
        ''' </summary>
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

        ''' <summary>
        ''' MILEAGE_RATE is separate from the DROP_RATE and PICKUP_RATE columns.
        ''' </summary>
        Public ReadOnly Property MILEAGE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMILEAGE_RATE
            End Get
        End Property

        Public ReadOnly Property NO_STORAGE_LIMITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO_STORAGE_LIMIT
            End Get
        End Property

        ''' <summary>
        ''' Pairs by name with PRINT_NOCAS further down; the two are separate columns.
        ''' </summary>
        Public ReadOnly Property NOCAS_PRINT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOCAS_PRINT_DATE
            End Get
        End Property

        ''' <summary>
        ''' Pairs by name with PRINT_NOI further down; the two are separate columns.
        ''' </summary>
        Public ReadOnly Property NOI_PRINT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOI_PRINT_DATE
            End Get
        End Property

        ''' <summary>
        ''' OFFICER_BADGE and OFFICER_NAME are separate columns.
        ''' </summary>
        Public ReadOnly Property OFFICER_BADGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOFFICER_BADGE
            End Get
        End Property

        Public ReadOnly Property OFFICER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOFFICER_NAME
            End Get
        End Property

        ''' <summary>
        ''' A different DataColumn from the PAYMENT_BASE_AMOUNT column of tbl_PAYMENTS_IMPOUND in
        ''' the payment data sets, which declare it Decimal; the two belong to different tables.
        ''' </summary>
        Public ReadOnly Property PAYMENT_BASE_AMOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_BASE_AMOUNT
            End Get
        End Property

        Public ReadOnly Property PAYMENT_DEPOSITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_DEPOSIT
            End Get
        End Property

        Public ReadOnly Property PAYMENT_TAX_PAIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_TAX_PAID
            End Get
        End Property

        ''' <summary>
        ''' Note the plural PAYMENTS_ prefix; Columns("PAYMENT_TOTAL") returns Nothing rather than
        ''' this column.
        ''' </summary>
        Public ReadOnly Property PAYMENTS_TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENTS_TOTAL
            End Get
        End Property

        Public ReadOnly Property PICKUP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_DISTANCE
            End Get
        End Property

        Public ReadOnly Property PICKUP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_RATE
            End Get
        End Property

        Public ReadOnly Property PO_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPO_NUMBER
            End Get
        End Property

        ''' <summary>
        ''' PRINT_AVR, PRINT_NOCAS and PRINT_NOI follow the same naming as the three _PRINT_DATE
        ''' columns.
        ''' </summary>
        Public ReadOnly Property PRINT_AVRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRINT_AVR
            End Get
        End Property

        Public ReadOnly Property PRINT_NOCASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRINT_NOCAS
            End Get
        End Property

        Public ReadOnly Property PRINT_NOIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRINT_NOI
            End Get
        End Property

        Public ReadOnly Property PRIVATE_TOWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRIVATE_TOW
            End Get
        End Property

        ''' <summary>
        ''' The RELEASE_NAME_ group (CITY, PHONE, STATE, STREET, ZIP) follows the same layout as the
        ''' AUCTION_NAME_ group, with STREET in place of ADDRESS.
        ''' </summary>
        Public ReadOnly Property RELEASE_ALIASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_ALIAS
            End Get
        End Property

        Public ReadOnly Property RELEASE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_DATE
            End Get
        End Property

        ''' <summary>
        ''' RELEASE_DRIVER_LICENSE parallels AUCTION_DRIVER_LICENSE above; the two are distinct
        ''' columns.
        ''' </summary>
        Public ReadOnly Property RELEASE_DRIVER_LICENSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_DRIVER_LICENSE
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_CITY
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_PHONE
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_STATE
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_STREETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_STREET
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_ZIP
            End Get
        End Property

        ''' <summary>
        ''' REMOVE_INVENTORY and REMOVE_STORAGE are separate columns.
        ''' </summary>
        Public ReadOnly Property REMOVE_INVENTORYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREMOVE_INVENTORY
            End Get
        End Property

        Public ReadOnly Property REMOVE_STORAGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREMOVE_STORAGE
            End Get
        End Property

        Public ReadOnly Property RFIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRFI
            End Get
        End Property

        ''' <summary>
        ''' RO_ group; same suffixes as LO_ and SO_.
        ''' </summary>
        Public ReadOnly Property RO_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_ADDRESS
            End Get
        End Property

        Public ReadOnly Property RO_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_CITY
            End Get
        End Property

        Public ReadOnly Property RO_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_NAME
            End Get
        End Property

        Public ReadOnly Property RO_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_PHONE
            End Get
        End Property

        Public ReadOnly Property RO_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_STATE
            End Get
        End Property

        Public ReadOnly Property RO_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_ZIP
            End Get
        End Property

        Public ReadOnly Property RTTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRTTO
            End Get
        End Property

        Public ReadOnly Property SALVAGE_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALVAGE_VALUE
            End Get
        End Property

        ''' <summary>
        ''' SO_ group; same suffixes as LO_ and RO_.
        ''' </summary>
        Public ReadOnly Property SO_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_ADDRESS
            End Get
        End Property

        Public ReadOnly Property SO_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_CITY
            End Get
        End Property

        Public ReadOnly Property SO_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_NAME
            End Get
        End Property

        Public ReadOnly Property SO_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_PHONE
            End Get
        End Property

        Public ReadOnly Property SO_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_STATE
            End Get
        End Property

        Public ReadOnly Property SO_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_ZIP
            End Get
        End Property

        Public ReadOnly Property STORAGE_LOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTORAGE_LOT
            End Get
        End Property

        ''' <summary>
        ''' STREET_ADDRESS, STREET_CITY, STREET_STATE and STREET_ZIP form a group separate from
        ''' MAILING_.
        ''' </summary>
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

        ''' <summary>
        ''' TAX_ID and TAX_RATE are unrelated columns despite the shared prefix.
        ''' </summary>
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
        ''' TOTAL_ALL, TOTAL_CHARGE and TOTAL_TAX are separate columns; reading one does not read
        ''' the others.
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

        Public ReadOnly Property TRUCK_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRUCK_NUMBER
            End Get
        End Property

        ''' <summary>
        ''' Start of the VEHICLE_ group of thirteen columns: BODY, COLOR, DRIVER_NUMBER,
        ''' DRIVER_STATE, ENGINE_NUMBER, the four LICENSE_ columns, MAKE, MODEL, VIN and YEAR.
        ''' </summary>
        Public ReadOnly Property VEHICLE_BODYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_BODY
            End Get
        End Property

        Public ReadOnly Property VEHICLE_COLORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_COLOR
            End Get
        End Property

        Public ReadOnly Property VEHICLE_DRIVER_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_DRIVER_NUMBER
            End Get
        End Property

        Public ReadOnly Property VEHICLE_DRIVER_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_DRIVER_STATE
            End Get
        End Property

        Public ReadOnly Property VEHICLE_ENGINE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_ENGINE_NUMBER
            End Get
        End Property

        Public ReadOnly Property VEHICLE_LICENSE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_NUMBER
            End Get
        End Property

        Public ReadOnly Property VEHICLE_LICENSE_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_STATE
            End Get
        End Property

        Public ReadOnly Property VEHICLE_LICENSE_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_TYPE
            End Get
        End Property

        ''' <summary>
        ''' VEHICLE_LICENSE_YEAR and VEHICLE_YEAR are different columns.
        ''' </summary>
        Public ReadOnly Property VEHICLE_LICENSE_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_YEAR
            End Get
        End Property

        Public ReadOnly Property VEHICLE_MAKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_MAKE
            End Get
        End Property

        Public ReadOnly Property VEHICLE_MODELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_MODEL
            End Get
        End Property

        Public ReadOnly Property VEHICLE_VINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_VIN
            End Get
        End Property

        Public ReadOnly Property VEHICLE_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_YEAR
            End Get
        End Property

        ''' <summary>
        ''' From COMMISSION on, the accessors leave alphabetical order, so look for these by name
        ''' rather than by position.
        ''' </summary>
        Public ReadOnly Property COMMISSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMISSION
            End Get
        End Property

        Public ReadOnly Property JUNKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJUNK
            End Get
        End Property

        ''' <summary>
        ''' The time columns here are CALL_TIME, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED,
        ''' PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED and PICKUP_TIME_REQUESTED; DROP_TIME_ has no
        ''' REQUESTED counterpart among them.
        ''' </summary>
        Public ReadOnly Property CALL_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_TIME
            End Get
        End Property

        Public ReadOnly Property DROP_TIME_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_TIME_ACTUAL
            End Get
        End Property

        Public ReadOnly Property DROP_TIME_ESTIMATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_TIME_ESTIMATED
            End Get
        End Property

        Public ReadOnly Property PICKUP_TIME_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_ACTUAL
            End Get
        End Property

        Public ReadOnly Property PICKUP_TIME_ESTIMATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_ESTIMATED
            End Get
        End Property

        Public ReadOnly Property PICKUP_TIME_REQUESTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_REQUESTED
            End Get
        End Property

        ''' <summary>
        ''' ODOMETER_END is the last column accessor of this table.
        ''' </summary>
        Public ReadOnly Property ODOMETER_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnODOMETER_END
            End Get
        End Property

        ''' <summary>
        ''' DataTable calls this whenever it builds a row (NewRow, loading, filling), so every row
        ''' of this table is a qry_IMPOUND_PRINT_DATARow and the AGENCY_FLAT property is always
        ''' available on it.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qry_IMPOUND_PRINT_DATARow(builder)
        End Function

        ''' <summary>
        ''' Must name the same type NewRowFromBuilder creates; the DataTable uses it as the element
        ''' type for row arrays it builds.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qry_IMPOUND_PRINT_DATARow)
        End Function
    End Class

    Partial Public Class qry_IMPOUND_PRINT_DATARow

        ''' <summary>
        ''' Typed read and write of AGENCY_FLAT by column name.
        ''' </summary>
        Public Property AGENCY_FLAT() As Boolean
            Get
                ' The name lookup throws ArgumentException if the table has no AGENCY_FLAT column,
                ' and a DBNull value throws InvalidCastException on conversion to Boolean; use
                ' IsNull("AGENCY_FLAT") first.
                Return Me("AGENCY_FLAT")
            End Get
            Set(ByVal value As Boolean)
                ' Writes a boxed Boolean; to store DBNull, assign DBNull.Value through the row
                ' indexer instead, since this setter only takes True or False.
                Me("AGENCY_FLAT") = value
            End Set
        End Property
    End Class

    Partial Public Class tbl_BILLINGDataTable

        ''' <summary>
        ''' Same construction order as qry_IMPOUND_PRINT_DATADataTable: name first, then InitClass
        ''' between BeginInit and EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "tbl_BILLING"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies only the name; no columns or rows are taken from the given table and InitClass is
        ''' not called.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
        End Sub

        ''' <summary>
        ''' Belongs to tbl_BILLING only; the identically named accessor on
        ''' qry_IMPOUND_PRINT_DATADataTable returns a different DataColumn.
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

        ''' <summary>
        ''' BILLING_BILLING_ADDRESS, BILLING_BILLING_CITY, BILLING_BILLING_STATE and
        ''' BILLING_BILLING_ZIP are distinct from BILLING_ADDRESS, BILLING_CITY, BILLING_STATE and
        ''' BILLING_ZIP; mind the doubled prefix.
        ''' </summary>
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

        ''' <summary>
        ''' BILLING_CODE is separate from BILLING_METHOD and BILLING_RATE.
        ''' </summary>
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
        ''' The BILLING_MAILING_ group is a third address group in this table, next to BILLING_ and
        ''' BILLING_BILLING_.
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

        ''' <summary>
        ''' BILLING_RATE, BILLING_BASE, BILLING_DISCOUNT and BILLING_DROP_RATE are four separate
        ''' columns.
        ''' </summary>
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

        ''' <summary>
        ''' INACTIVE carries no BILLING_ prefix, unlike the other columns of this table.
        ''' </summary>
        Public ReadOnly Property INACTIVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINACTIVE
            End Get
        End Property

        ''' <summary>
        ''' From BILLING_COMMENTS on, the accessors restart alphabetical order instead of continuing
        ''' it.
        ''' </summary>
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

        ''' <summary>
        ''' Last column accessor of tbl_BILLING.
        ''' </summary>
        Public ReadOnly Property BILLING_EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_EMAIL
            End Get
        End Property
    End Class

    Partial Public Class tbl_INTERESTED_PARTIESRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Caches the owning table in its typed form so members of this row can reach table-level
        ''' column objects without casting each time.
        ''' </summary>
        Private tabletbl_INTERESTED_PARTIES As tbl_INTERESTED_PARTIESDataTable

        ''' <summary>
        ''' Friend, so only code in this assembly, such as the table's NewRowFromBuilder, builds
        ''' rows of this type from a DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' CType throws InvalidCastException if the builder belongs to a table of another type,
            ' so a row of this type can only be created by a tbl_INTERESTED_PARTIESDataTable.
            Me.tabletbl_INTERESTED_PARTIES = CType(Me.Table, tbl_INTERESTED_PARTIESDataTable)
        End Sub
    End Class

    Partial Public Class tbl_LIEN_CADataTable

        ''' <summary>
        ''' Same construction order as the other typed tables: name, then InitClass inside BeginInit
        ''' and EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "tbl_LIEN_CA"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies only the name of the given table; columns and rows are not copied and InitClass
        ''' is not called.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
        End Sub

        ''' <summary>
        ''' All columns of this table carry the CA_ prefix; Columns lookups by the bare name, e.g.
        ''' "ADVERTISE_DATE", return Nothing.
        ''' </summary>
        Public ReadOnly Property CA_ADVERTISE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_ADVERTISE_DATE
            End Get
        End Property

        ''' <summary>
        ''' CA_COURT_ACTION_FILED and CA_COURT_FILE_DATE are separate columns.
        ''' </summary>
        Public ReadOnly Property CA_COURT_ACTION_FILEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_COURT_ACTION_FILED
            End Get
        End Property

        Public ReadOnly Property CA_COURT_FILE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_COURT_FILE_DATE
            End Get
        End Property

        Public ReadOnly Property CA_DMV_RECORDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_DMV_RECORD
            End Get
        End Property

        ''' <summary>
        ''' CA_ID is a separate column from CA_INVOICE_NUMBER.
        ''' </summary>
        Public ReadOnly Property CA_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_ID
            End Get
        End Property

        ''' <summary>
        ''' CA_INF1126_PRINT and CA_INF1126_RETURN are separate columns sharing a prefix.
        ''' </summary>
        Public ReadOnly Property CA_INF1126_PRINTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_INF1126_PRINT
            End Get
        End Property

        Public ReadOnly Property CA_INF1126_RETURNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_INF1126_RETURN
            End Get
        End Property

        ''' <summary>
        ''' Invoice number column of this table; the lien table accessed through
        ''' tbl_LIEN_INDataTable names its equivalent IN_INVOICE_NUMBER.
        ''' </summary>
        Public ReadOnly Property CA_INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_INVOICE_NUMBER
            End Get
        End Property

        Public ReadOnly Property CA_LIEN_SALE_APPROVEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_LIEN_SALE_APPROVED
            End Get
        End Property

        Public ReadOnly Property CA_LSA_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_LSA_DATE
            End Get
        End Property

        Public ReadOnly Property CA_LSU_CONTACTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_LSU_CONTACTED
            End Get
        End Property

        ''' <summary>
        ''' The CA_OPP_CLEAR_ columns (COURT, CVC22851, DATE, RELEASE) and the CA_OPP_REQUEST_LS
        ''' pair are separate from CA_OPPOSITION, CA_OPPOSITION_CLEARED and CA_OPPOSITION_DATE.
        ''' </summary>
        Public ReadOnly Property CA_OPP_CLEAR_COURTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPP_CLEAR_COURT
            End Get
        End Property

        Public ReadOnly Property CA_OPP_CLEAR_CVC22851Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPP_CLEAR_CVC22851
            End Get
        End Property

        Public ReadOnly Property CA_OPP_CLEAR_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPP_CLEAR_DATE
            End Get
        End Property

        Public ReadOnly Property CA_OPP_CLEAR_RELEASEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPP_CLEAR_RELEASE
            End Get
        End Property

        Public ReadOnly Property CA_OPP_REQUEST_LSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPP_REQUEST_LS
            End Get
        End Property

        Public ReadOnly Property CA_OPP_REQUEST_LS_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPP_REQUEST_LS_DATE
            End Get
        End Property

        Public ReadOnly Property CA_OPPOSITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPPOSITION
            End Get
        End Property

        Public ReadOnly Property CA_OPPOSITION_CLEAREDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPPOSITION_CLEARED
            End Get
        End Property

        Public ReadOnly Property CA_OPPOSITION_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_OPPOSITION_DATE
            End Get
        End Property

        ''' <summary>
        ''' Column name used as it stands; the lowercase xx is part of the name and
        ''' DataColumnCollection name lookups are case-insensitive only when no case-exact match
        ''' exists.
        ''' </summary>
        Public ReadOnly Property CA_REG6xx_PRINTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_REG6xx_PRINT
            End Get
        End Property

        ''' <summary>
        ''' CA_STOP and CA_STOP_CLEARED are separate columns.
        ''' </summary>
        Public ReadOnly Property CA_STOPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_STOP
            End Get
        End Property

        Public ReadOnly Property CA_STOP_CLEAREDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCA_STOP_CLEARED
            End Get
        End Property

        ''' <summary>
        ''' Returns Rows.Count, so an empty table gives 0 and the valid indexes for Item run from 0
        ''' to Count minus 1.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked deleted but not yet
                ' accepted.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer; Item(Count) or a negative index throws IndexOutOfRangeException from the
        ''' row collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tbl_LIEN_CARow
            Get
                ' The cast throws InvalidCastException if the row at that index is not a
                ' tbl_LIEN_CARow.
                Return CType(Me.Rows(index), tbl_LIEN_CARow)
            End Get
        End Property

        ''' <summary>
        ''' Declared with the shared tbl_LIEN_CARowChangeEventHandler signature, so subscribers
        ''' receive the typed row and the DataRowAction.
        ''' </summary>
        Public Event tbl_LIEN_CARowChanging As tbl_LIEN_CARowChangeEventHandler

        ''' <summary>
        ''' Same event arguments as tbl_LIEN_CARowChanging; the Action property tells the kinds of
        ''' change apart.
        ''' </summary>
        Public Event tbl_LIEN_CARowChanged As tbl_LIEN_CARowChangeEventHandler

        ''' <summary>
        ''' For deletion notifications, read values through DataRowVersion.Original once the row is
        ''' in the Deleted state.
        ''' </summary>
        Public Event tbl_LIEN_CARowDeleting As tbl_LIEN_CARowChangeEventHandler

        ''' <summary>
        ''' Last of the four row events on this table, with the same handler signature.
        ''' </summary>
        Public Event tbl_LIEN_CARowDeleted As tbl_LIEN_CARowChangeEventHandler
    End Class

    Partial Public Class tbl_LIEN_INDataTable

        ''' <summary>
        ''' Adds six columns in a fixed order, so their ordinals are IN_BMV_OWNER_INFO_DATE 0,
        ''' IN_BMV_RESPONSE_DATE 1, IN_ID 2, IN_INVOICE_NUMBER 3, IN_OWNER_NOTIFY_DATE 4 and
        ''' IN_AUCTION_NOTIFY_DATE 5; code indexing rows by position depends on this order.
        ''' </summary>
        Private Sub InitClass()
            ' GetType(Date) is System.DateTime; Nothing as the third argument means no expression,
            ' so the value is stored rather than computed, and MappingType.Element writes it as a
            ' child element in XML output.
            Me.columnIN_BMV_OWNER_INFO_DATE = New Global.System.Data.DataColumn("IN_BMV_OWNER_INFO_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            ' The field is assigned before the column is added, so the accessor and the Columns
            ' entry refer to the same object.
            MyBase.Columns.Add(Me.columnIN_BMV_OWNER_INFO_DATE)
            Me.columnIN_BMV_RESPONSE_DATE = New Global.System.Data.DataColumn("IN_BMV_RESPONSE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_BMV_RESPONSE_DATE)
            ' Integer column, so values written to IN_ID must convert to Int32 or the assignment
            ' throws.
            Me.columnIN_ID = New Global.System.Data.DataColumn("IN_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_ID)
            ' The only String column of this table.
            Me.columnIN_INVOICE_NUMBER = New Global.System.Data.DataColumn("IN_INVOICE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_INVOICE_NUMBER)
            Me.columnIN_OWNER_NOTIFY_DATE = New Global.System.Data.DataColumn("IN_OWNER_NOTIFY_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_OWNER_NOTIFY_DATE)
            ' Added last, after IN_OWNER_NOTIFY_DATE, even though its name sorts earlier; its
            ' ordinal is 5.
            Me.columnIN_AUCTION_NOTIFY_DATE = New Global.System.Data.DataColumn("IN_AUCTION_NOTIFY_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_AUCTION_NOTIFY_DATE)
        End Sub

        ''' <summary>
        ''' Rebinds each field by looking its column up by name in the existing Columns collection;
        ''' a name with no match gives Nothing, since the string indexer of DataColumnCollection
        ''' returns Nothing instead of throwing.
        ''' </summary>
        Friend Sub InitVars()
            ' The names here must stay identical to those used in InitClass, or the field ends up
            ' Nothing and its accessor returns Nothing.
            Me.columnIN_BMV_OWNER_INFO_DATE = MyBase.Columns("IN_BMV_OWNER_INFO_DATE")
            Me.columnIN_BMV_RESPONSE_DATE = MyBase.Columns("IN_BMV_RESPONSE_DATE")
            Me.columnIN_ID = MyBase.Columns("IN_ID")
            Me.columnIN_INVOICE_NUMBER = MyBase.Columns("IN_INVOICE_NUMBER")
            Me.columnIN_OWNER_NOTIFY_DATE = MyBase.Columns("IN_OWNER_NOTIFY_DATE")
            Me.columnIN_AUCTION_NOTIFY_DATE = MyBase.Columns("IN_AUCTION_NOTIFY_DATE")
        End Sub

        ''' <summary>
        ''' The DataTable calls this to create every row, so rows of this table are tbl_LIEN_INRow,
        ''' whose constructor relies on the table's type.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_LIEN_INRow(builder)
        End Function

        ''' <summary>
        ''' Must match the type created in NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_LIEN_INRow)
        End Function
    End Class

    Partial Public Class tbl_LIEN_INRow

        ''' <summary>
        ''' Friend constructor reached through the table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Casts the owning table to tbl_LIEN_INDataTable; this succeeds for rows made by
            ' NewRowFromBuilder above, and throws InvalidCastException for a builder from any
            ' other table type.
            Me.tabletbl_LIEN_IN = CType(Me.Table, tbl_LIEN_INDataTable)
        End Sub
    End Class

    Partial Public Class tbl_PROPERTYDataTable
        ''' <summary>
        ''' One field per column of tbl_PROPERTY, thirty in all; InitVars assigns every one of them
        ''' from Columns by name.
        ''' </summary>
        Private columnPROPERTY_ACCOUNT_NUMBER As Global.System.Data.DataColumn
        Private columnPROPERTY_ADDRESS As Global.System.Data.DataColumn
        Private columnPROPERTY_BILLING_CODE As Global.System.Data.DataColumn
        Private columnPROPERTY_BILLING_NAME As Global.System.Data.DataColumn
        Private columnPROPERTY_CITY As Global.System.Data.DataColumn
        Private columnPROPERTY_COMMENTS As Global.System.Data.DataColumn
        Private columnPROPERTY_COMPANY As Global.System.Data.DataColumn
        Private columnPROPERTY_CONTRACT_TYPE As Global.System.Data.DataColumn
        Private columnPROPERTY_COURT As Global.System.Data.DataColumn
        Private columnPROPERTY_DAILY_RATE As Global.System.Data.DataColumn
        Private columnPROPERTY_DESCRIPTION As Global.System.Data.DataColumn
        Private columnPROPERTY_EFFECTIVE_DATE As Global.System.Data.DataColumn
        Private columnPROPERTY_FAX As Global.System.Data.DataColumn
        Private columnPROPERTY_HOURLY_RATE As Global.System.Data.DataColumn
        Private columnPROPERTY_INACTIVE As Global.System.Data.DataColumn
        Private columnPROPERTY_MAILING_ADDRESS As Global.System.Data.DataColumn
        Private columnPROPERTY_MAILING_CITY As Global.System.Data.DataColumn
        Private columnPROPERTY_MAILING_STATE As Global.System.Data.DataColumn
        Private columnPROPERTY_MAILING_ZIP As Global.System.Data.DataColumn
        ''' <summary>
        ''' PROPERTY_NAME is separate from PROPERTY_OWNER_NAME and PROPERTY_BILLING_NAME.
        ''' </summary>
        Private columnPROPERTY_NAME As Global.System.Data.DataColumn
        Private columnPROPERTY_OWNER_ADDRESS As Global.System.Data.DataColumn
        Private columnPROPERTY_OWNER_CITY As Global.System.Data.DataColumn
        Private columnPROPERTY_OWNER_NAME As Global.System.Data.DataColumn
        Private columnPROPERTY_OWNER_PHONE As Global.System.Data.DataColumn
        Private columnPROPERTY_OWNER_STATE As Global.System.Data.DataColumn
        Private columnPROPERTY_OWNER_ZIP As Global.System.Data.DataColumn
        Private columnPROPERTY_PHONE As Global.System.Data.DataColumn
        Private columnPROPERTY_RENEWAL_DATE As Global.System.Data.DataColumn
        Private columnPROPERTY_STATE As Global.System.Data.DataColumn
        Private columnPROPERTY_ZIP As Global.System.Data.DataColumn

        ''' <summary>
        ''' Same construction order as the other typed tables: name, then InitClass inside BeginInit
        ''' and EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "tbl_PROPERTY"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies only the table name, without columns or rows, and does not call InitClass.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
        End Sub

        ''' <summary>
        ''' Each accessor returns its field as last assigned, e.g. by InitVars, so a name that
        ''' InitVars could not find makes the matching accessor return Nothing.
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

        ''' <summary>
        ''' PROPERTY_BILLING_CODE and PROPERTY_BILLING_NAME are separate columns.
        ''' </summary>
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
        ''' PROPERTY_DAILY_RATE and PROPERTY_HOURLY_RATE are separate columns, mirroring
        ''' AGENCY_DAILY_RATE and AGENCY_HOURLY_RATE in qry_IMPOUND_PRINT_DATA but belonging to this
        ''' table only.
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

        ''' <summary>
        ''' PROPERTY_EFFECTIVE_DATE and PROPERTY_RENEWAL_DATE are separate columns.
        ''' </summary>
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

        ''' <summary>
        ''' The PROPERTY_MAILING_ group (ADDRESS, CITY, STATE, ZIP) is separate from the plain
        ''' PROPERTY_ address and from the PROPERTY_OWNER_ group.
        ''' </summary>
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

        ''' <summary>
        ''' PROPERTY_OWNER_ group: ADDRESS, CITY, NAME, PHONE, STATE, ZIP.
        ''' </summary>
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
        ''' Returns Rows.Count; 0 for an empty table, and valid Item indexes run from 0 to Count
        ''' minus 1.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer; an index outside 0 to Count minus 1 throws IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tbl_PROPERTYRow
            Get
                ' Throws InvalidCastException if the row at that index is not a tbl_PROPERTYRow.
                Return CType(Me.Rows(index), tbl_PROPERTYRow)
            End Get
        End Property

        ''' <summary>
        ''' Uses the tbl_PROPERTYRowChangeEventHandler signature, handing subscribers the typed row
        ''' and the DataRowAction.
        ''' </summary>
        Public Event tbl_PROPERTYRowChanging As tbl_PROPERTYRowChangeEventHandler

        ''' <summary>
        ''' Same event arguments; the Action property tells the kinds of change apart.
        ''' </summary>
        Public Event tbl_PROPERTYRowChanged As tbl_PROPERTYRowChangeEventHandler

        ''' <summary>
        ''' During deletion notifications the row may already be marked deleted; read
        ''' DataRowVersion.Original then.
        ''' </summary>
        Public Event tbl_PROPERTYRowDeleting As tbl_PROPERTYRowChangeEventHandler

        ''' <summary>
        ''' Last of the four row events on this table.
        ''' </summary>
        Public Event tbl_PROPERTYRowDeleted As tbl_PROPERTYRowChangeEventHandler

        ''' <summary>
        ''' Rebinds all thirty fields by name from the existing Columns collection; a missing name
        ''' leaves the field Nothing instead of throwing.
        ''' </summary>
        Friend Sub InitVars()
            ' Assigned here like the other columns.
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
            ' The last field rebound; the count of lookups here, thirty, matches the count of
            ' fields declared above.
            Me.columnPROPERTY_ZIP = MyBase.Columns("PROPERTY_ZIP")
        End Sub
    End Class

    Partial Public Class tbl_PROPERTYRow

        ''' <summary>
        ''' Friend constructor used when the table creates a row from a DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table in its typed form; throws InvalidCastException if the row
            ' belongs to a table of another type.
            Me.tabletbl_PROPERTY = CType(Me.Table, tbl_PROPERTYDataTable)
        End Sub
    End Class

    Partial Public Class tbl_RC_DATARow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, set once in the constructor.
        ''' </summary>
        Private tabletbl_RC_DATA As tbl_RC_DATADataTable

        ''' <summary>
        ''' Builds the row through the base DataRow constructor, then caches its table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast succeeds only when the row's table is a tbl_RC_DATADataTable; otherwise
            ' construction throws InvalidCastException.
            Me.tabletbl_RC_DATA = CType(Me.Table, tbl_RC_DATADataTable)
        End Sub
    End Class

    Partial Public Class tbl_VERSIONSRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, set once in the constructor.
        ''' </summary>
        Private tabletbl_VERSIONS As tbl_VERSIONSDataTable

        ''' <summary>
        ''' Builds the row through the base DataRow constructor, then caches its table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast succeeds only when the row's table is a tbl_VERSIONSDataTable; otherwise
            ' construction throws InvalidCastException.
            Me.tabletbl_VERSIONS = CType(Me.Table, tbl_VERSIONSDataTable)
        End Sub
    End Class
End Class
