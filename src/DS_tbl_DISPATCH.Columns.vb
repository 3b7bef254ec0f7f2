' The members of typed DataSet DS_tbl_DISPATCH that none of its pieces declares, in the form of the generated ones.
Partial Public Class DS_tbl_DISPATCH

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass, so both typed tables are created, added and cached
    ''' as one initialization step. Once this returns, the tbl_DISPATCH and tbl_RC_DATA properties
    ''' are not Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub
    ''' <summary>
    ''' Holds the tbl_DISPATCH table kept in Tables. InitClass sets it at construction and InitVars
    ''' resets it from Tables by name, so the property never has to search the collection.
    ''' </summary>
    Private tabletbl_DISPATCH As tbl_DISPATCHDataTable

    ''' <summary>
    ''' Returns the cached field without a lookup, so it matches Tables only as of the last
    ''' InitClass or InitVars. Clone runs InitVars on its copy for this reason.
    ''' </summary>
    Public ReadOnly Property tbl_DISPATCH() As tbl_DISPATCHDataTable
        Get
            Return Me.tabletbl_DISPATCH
        End Get
    End Property

    ''' <summary>
    ''' Handler shape for change notices about tbl_DISPATCH rows: the sender plus an argument that
    ''' carries the typed row and its DataRowAction.
    ''' </summary>
    Public Delegate Sub tbl_DISPATCHRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DISPATCHRowChangeEvent)

    ''' <summary>
    ''' Pairs a tbl_DISPATCHRow with the DataRowAction that applies to it. Both are set only in the
    ''' constructor and exposed read-only, so handlers cannot change them.
    ''' </summary>
    Public Class tbl_DISPATCHRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_DISPATCHRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row and action as given, without checks; a Nothing row is kept and comes back
        ''' from Row as Nothing.
        ''' </summary>
        Public Sub New(ByVal row As tbl_DISPATCHRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_DISPATCHRow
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
    ''' Holds the tbl_RC_DATA table the same way as the tbl_DISPATCH field: InitClass sets it and
    ''' InitVars re-reads it by name.
    ''' </summary>
    Private tabletbl_RC_DATA As tbl_RC_DATADataTable

    Public ReadOnly Property tbl_RC_DATA() As tbl_RC_DATADataTable
        Get
            Return Me.tabletbl_RC_DATA
        End Get
    End Property

    ''' <summary>
    ''' Same handler shape as the tbl_DISPATCH one, typed for tbl_RC_DATA rows.
    ''' </summary>
    Public Delegate Sub tbl_RC_DATARowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_RC_DATARowChangeEvent)

    ''' <summary>
    ''' Read-only pairing of a tbl_RC_DATARow with its DataRowAction, fixed once in the constructor.
    ''' </summary>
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

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Creates each table, stores it in its field and then adds it to Tables, so the field already
    ''' refers to the instance Tables holds. Adding two tables under one name throws
    ''' DuplicateNameException, so the two table types must carry different TableNames.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DS_tbl_DISPATCH"
        ' A new table is made here rather than taken from Tables, because the constructor calls
        ' InitClass on a freshly created, empty DataSet.
        Me.tabletbl_DISPATCH = New tbl_DISPATCHDataTable()
        MyBase.Tables.Add(Me.tabletbl_DISPATCH)
        Me.tabletbl_RC_DATA = New tbl_RC_DATADataTable()
        MyBase.Tables.Add(Me.tabletbl_RC_DATA)
    End Sub

    ''' <summary>
    ''' Rebinds both fields to the tables named "tbl_DISPATCH" and "tbl_RC_DATA" in this instance's
    ''' own Tables, then passes the call on to each table found. A table of another type under
    ''' either name makes CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tabletbl_DISPATCH = CType(MyBase.Tables("tbl_DISPATCH"), tbl_DISPATCHDataTable)
        ' The IsNot Nothing guard keeps a missing table from causing a NullReferenceException. The
        ' field stays Nothing and that table's InitVars is skipped.
        If Me.tabletbl_DISPATCH IsNot Nothing Then Me.tabletbl_DISPATCH.InitVars()
        Me.tabletbl_RC_DATA = CType(MyBase.Tables("tbl_RC_DATA"), tbl_RC_DATADataTable)
        If Me.tabletbl_RC_DATA IsNot Nothing Then Me.tabletbl_RC_DATA.InitVars()
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the schema but no rows, and the cast assumes the copy has this same
    ''' runtime type. InitVars then makes the copy's typed properties return the copy's own tables
    ''' rather than whatever its construction left in the fields.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DS_tbl_DISPATCH = CType(MyBase.Clone(), DS_tbl_DISPATCH)
        cln.InitVars()
        Return cln
    End Function

    Partial Public Class tbl_DISPATCHDataTable
        ''' <summary>
        ''' These fields hold the DataColumn objects for tbl_DISPATCH. Each ...Column property below
        ''' returns its field as it stands, so a field reads as Nothing until something assigns it.
        ''' </summary>
        Private columnBASE_RATE As Global.System.Data.DataColumn
        Private columnBILLING_NAME As Global.System.Data.DataColumn
        Private columnCALL_NUMBER As Global.System.Data.DataColumn
        Private columnCALL_TIME As Global.System.Data.DataColumn
        Private columnCOMMENTS As Global.System.Data.DataColumn
        Private columnCOMPANY_NAME As Global.System.Data.DataColumn
        Private columnCONTACT_NAME As Global.System.Data.DataColumn
        Private columnCONTACT_PHONE As Global.System.Data.DataColumn
        Private columnCURRENT_STATUS As Global.System.Data.DataColumn
        Private columnDISPATCH_COMPLETE As Global.System.Data.DataColumn
        Private columnDROP_ADDRESS As Global.System.Data.DataColumn
        Private columnDROP_CITY As Global.System.Data.DataColumn
        Private columnDROP_DISTANCE As Global.System.Data.DataColumn
        Private columnDROP_LOCATION As Global.System.Data.DataColumn
        Private columnDROP_RATE As Global.System.Data.DataColumn
        Private columnDROP_STATE As Global.System.Data.DataColumn
        Private columnDROP_TIME_ACTUAL As Global.System.Data.DataColumn
        Private columnDROP_TIME_ESTIMATED As Global.System.Data.DataColumn
        Private columnDROP_ZIP As Global.System.Data.DataColumn
        Private columnEMPLOYEE_CODE As Global.System.Data.DataColumn
        Private columnESTIMATED_TRANSIT_TIME As Global.System.Data.DataColumn
        Private columnEXTRA_MILES As Global.System.Data.DataColumn
        Private columnEXTRA_MILES_RATE As Global.System.Data.DataColumn
        Private columnINVOICE_NUMBER As Global.System.Data.DataColumn
        Private columnPICKUP_ADDRESS As Global.System.Data.DataColumn
        Private columnPICKUP_CITY As Global.System.Data.DataColumn
        Private columnPICKUP_DISTANCE As Global.System.Data.DataColumn
        Private columnPICKUP_LOCATION As Global.System.Data.DataColumn
        Private columnPICKUP_RATE As Global.System.Data.DataColumn
        Private columnPICKUP_STATE As Global.System.Data.DataColumn
        Private columnPICKUP_TIME_ACTUAL As Global.System.Data.DataColumn
        Private columnPICKUP_TIME_ESTIMATED As Global.System.Data.DataColumn
        Private columnPICKUP_TIME_REQUESTED As Global.System.Data.DataColumn
        Private columnPICKUP_ZIP As Global.System.Data.DataColumn
        Private columnPO_NUMBER As Global.System.Data.DataColumn
        Private columnQUEUE_ORDER_CURRENT As Global.System.Data.DataColumn
        Private columnQUEUE_ORDER_NEW As Global.System.Data.DataColumn
        Private columnTAX_RATE As Global.System.Data.DataColumn
        Private columnTOTAL_DISTANCE As Global.System.Data.DataColumn
        Private columnTRUCK_NUMBER As Global.System.Data.DataColumn
        Private columnVEHICLE_BODY As Global.System.Data.DataColumn
        Private columnVEHICLE_COLOR As Global.System.Data.DataColumn
        Private columnVEHICLE_DRIVER_NUMBER As Global.System.Data.DataColumn
        Private columnVEHICLE_DRIVER_STATE As Global.System.Data.DataColumn
        Private columnVEHICLE_LICENSE_NUMBER As Global.System.Data.DataColumn
        Private columnVEHICLE_LICENSE_STATE As Global.System.Data.DataColumn
        Private columnVEHICLE_LICENSE_TYPE As Global.System.Data.DataColumn
        Private columnVEHICLE_LICENSE_YEAR As Global.System.Data.DataColumn
        Private columnVEHICLE_MAKE As Global.System.Data.DataColumn
        Private columnVEHICLE_MODEL As Global.System.Data.DataColumn
        Private columnVEHICLE_VIN As Global.System.Data.DataColumn
        Private columnVEHICLE_YEAR As Global.System.Data.DataColumn
        Private columnACCT_REFERENCE As Global.System.Data.DataColumn
        Private columnDEPT_RECORD As Global.System.Data.DataColumn
        Private columnPD_CODE As Global.System.Data.DataColumn
        Private columnREASON_CODE As Global.System.Data.DataColumn
        Private columnZONE_NUMBER As Global.System.Data.DataColumn
        Private columnODOMETER_END As Global.System.Data.DataColumn
        Private columnODOMETER_START As Global.System.Data.DataColumn
        Private columnDISPATCH_LAST_UPDATED As Global.System.Data.DataColumn
        Private columnTDCOM_CALL_ID As Global.System.Data.DataColumn
        Private columnTDCOM_LOGISTICS_ID As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set before the table is added to the DataSet, so it already has the name
        ''' "tbl_DISPATCH" that InitVars looks up. Changing that string without changing the lookup
        ''' leaves the field Nothing after Clone. The table's InitClass then runs between BeginInit
        ''' and EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "tbl_DISPATCH"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Handing out the DataColumn object lets callers index a row by column instead of by name.
        ''' This skips the name lookup and keeps working if ColumnName changes, but a column used on
        ''' a row of another table throws ArgumentException.
        ''' </summary>
        Public ReadOnly Property BASE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASE_RATE
            End Get
        End Property

        Public ReadOnly Property BILLING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_NAME
            End Get
        End Property

        Public ReadOnly Property CALL_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_NUMBER
            End Get
        End Property

        Public ReadOnly Property CALL_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_TIME
            End Get
        End Property

        Public ReadOnly Property COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENTS
            End Get
        End Property

        Public ReadOnly Property COMPANY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_NAME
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

        Public ReadOnly Property CURRENT_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCURRENT_STATUS
            End Get
        End Property

        Public ReadOnly Property DISPATCH_COMPLETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISPATCH_COMPLETE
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

        Public ReadOnly Property ESTIMATED_TRANSIT_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESTIMATED_TRANSIT_TIME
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

        Public ReadOnly Property INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINVOICE_NUMBER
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
    End Class

    Partial Public Class tbl_DISPATCHRow

        ''' <summary>
        ''' Each row property indexes the row by column name on every access, and a name the table
        ''' lacks throws ArgumentException. Reading a DBNull value throws InvalidCastException, so
        ''' test the row's IsNull for the column first when it may be empty.
        ''' </summary>
        Public Property VEHICLE_DRIVER_STATE() As String
            Get
                Return Me("VEHICLE_DRIVER_STATE")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_DRIVER_STATE") = value
            End Set
        End Property

        Public Property VEHICLE_LICENSE_NUMBER() As String
            Get
                Return Me("VEHICLE_LICENSE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_LICENSE_NUMBER") = value
            End Set
        End Property

        Public Property VEHICLE_LICENSE_STATE() As String
            Get
                Return Me("VEHICLE_LICENSE_STATE")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_LICENSE_STATE") = value
            End Set
        End Property

        Public Property VEHICLE_LICENSE_TYPE() As String
            Get
                Return Me("VEHICLE_LICENSE_TYPE")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_LICENSE_TYPE") = value
            End Set
        End Property

        Public Property VEHICLE_LICENSE_YEAR() As String
            Get
                Return Me("VEHICLE_LICENSE_YEAR")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_LICENSE_YEAR") = value
            End Set
        End Property

        Public Property VEHICLE_MAKE() As String
            Get
                Return Me("VEHICLE_MAKE")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_MAKE") = value
            End Set
        End Property

        Public Property VEHICLE_MODEL() As String
            Get
                Return Me("VEHICLE_MODEL")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_MODEL") = value
            End Set
        End Property

        Public Property VEHICLE_VIN() As String
            Get
                Return Me("VEHICLE_VIN")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_VIN") = value
            End Set
        End Property

        Public Property VEHICLE_YEAR() As String
            Get
                Return Me("VEHICLE_YEAR")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_YEAR") = value
            End Set
        End Property

        Public Property ACCT_REFERENCE() As String
            Get
                Return Me("ACCT_REFERENCE")
            End Get
            Set(ByVal value As String)
                Me("ACCT_REFERENCE") = value
            End Set
        End Property

        Public Property DEPT_RECORD() As String
            Get
                Return Me("DEPT_RECORD")
            End Get
            Set(ByVal value As String)
                Me("DEPT_RECORD") = value
            End Set
        End Property

        Public Property PD_CODE() As String
            Get
                Return Me("PD_CODE")
            End Get
            Set(ByVal value As String)
                Me("PD_CODE") = value
            End Set
        End Property

        Public Property REASON_CODE() As String
            Get
                Return Me("REASON_CODE")
            End Get
            Set(ByVal value As String)
                Me("REASON_CODE") = value
            End Set
        End Property

        Public Property ZONE_NUMBER() As String
            Get
                Return Me("ZONE_NUMBER")
            End Get
            Set(ByVal value As String)
                Me("ZONE_NUMBER") = value
            End Set
        End Property

        ''' <summary>
        ''' On read, the stored value is converted to Double under Visual Basic conversion rules,
        ''' and DBNull throws InvalidCastException. On write, the Double is handed to the column,
        ''' and a value its DataType cannot take throws ArgumentException.
        ''' </summary>
        Public Property ODOMETER_END() As Double
            Get
                Return Me("ODOMETER_END")
            End Get
            Set(ByVal value As Double)
                Me("ODOMETER_END") = value
            End Set
        End Property

        Public Property ODOMETER_START() As Double
            Get
                Return Me("ODOMETER_START")
            End Get
            Set(ByVal value As Double)
                Me("ODOMETER_START") = value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull in DISPATCH_LAST_UPDATED makes this getter throw InvalidCastException, so a row
        ''' that may lack a value should be checked with IsNull("DISPATCH_LAST_UPDATED") before
        ''' reading.
        ''' </summary>
        Public Property DISPATCH_LAST_UPDATED() As Date
            Get
                Return Me("DISPATCH_LAST_UPDATED")
            End Get
            Set(ByVal value As Date)
                Me("DISPATCH_LAST_UPDATED") = value
            End Set
        End Property
    End Class

    Partial Public Class tbl_RC_DATARow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, cast once when the row is built.
        ''' </summary>
        Private tabletbl_RC_DATA As tbl_RC_DATADataTable

        ''' <summary>
        ''' Me.Table is available only after MyBase.New has consumed the builder, so the cast has to
        ''' follow it. If the row's table is not a tbl_RC_DATADataTable, CType throws
        ''' InvalidCastException and construction fails.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_RC_DATA = CType(Me.Table, tbl_RC_DATADataTable)
        End Sub
    End Class
End Class
