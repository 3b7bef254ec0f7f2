' The members of typed DataSet DS_qry_TRANSPORT_PRINT_DATA that none of its pieces declares, in the form of the generated ones.
Partial Public Class DS_qry_TRANSPORT_PRINT_DATA

    ''' <summary>
    ''' InitClass runs inside the BeginInit/EndInit bracket, so a new instance finishes construction
    ''' holding its one empty typed table, already named and registered in Tables.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub
    ''' <summary>
    ''' Cached typed reference to the print-data table. InitClass sets it on construction and
    ''' InitVars re-reads it by name after cloning, so it always matches the table in this
    ''' instance's Tables collection or is Nothing.
    ''' </summary>
    Private tableqry_TRANSPORT_PRINT_DATA As qry_TRANSPORT_PRINT_DATADataTable

    ''' <summary>
    ''' Returns the field as it stands, without looking the table up in Tables. Code that removes or
    ''' replaces the table in Tables without calling InitVars leaves this property returning the old
    ''' object.
    ''' </summary>
    Public ReadOnly Property qry_TRANSPORT_PRINT_DATA() As qry_TRANSPORT_PRINT_DATADataTable
        Get
            Return Me.tableqry_TRANSPORT_PRINT_DATA
        End Get
    End Property

    ''' <summary>
    ''' Delegate for the typed row events declared at the end of the table class. Its second
    ''' parameter is the typed argument class below, not the plain DataRowChangeEventArgs.
    ''' </summary>
    Public Delegate Sub qry_TRANSPORT_PRINT_DATARowChangeEventHandler(ByVal sender As Object, ByVal e As qry_TRANSPORT_PRINT_DATARowChangeEvent)

    ''' <summary>
    ''' Carries the affected qry_TRANSPORT_PRINT_DATARow and its DataRowAction. Both are set once in
    ''' the constructor and only readable afterwards, so the pair cannot change while handlers run.
    ''' </summary>
    Public Class qry_TRANSPORT_PRINT_DATARowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Holds the row reference as given; no copy is made and Nothing is not rejected.
        ''' </summary>
        Private eventRow As qry_TRANSPORT_PRINT_DATARow
        ''' <summary>
        ''' Holds the action as given, for example DataRowAction.Change after a field edit.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Copies both arguments into the private fields with no validation, so any DataRowAction
        ''' value, including DataRowAction.Nothing, is accepted.
        ''' </summary>
        Public Sub New(ByVal row As qry_TRANSPORT_PRINT_DATARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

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
    ''' Names the dataset, creates the typed table and adds it to Tables. The table names itself
    ''' qry_TRANSPORT_PRINT_DATA in its constructor, and that exact string is the key InitVars uses,
    ''' so renaming one without the other leaves InitVars finding no table.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "DS_qry_TRANSPORT_PRINT_DATA"
        Me.tableqry_TRANSPORT_PRINT_DATA = New qry_TRANSPORT_PRINT_DATADataTable()
        MyBase.Tables.Add(Me.tableqry_TRANSPORT_PRINT_DATA)
    End Sub

    ''' <summary>
    ''' Looks up qry_TRANSPORT_PRINT_DATA in Tables and casts it to the typed class. If the table
    ''' exists but has another type, CType throws InvalidCastException. If it is absent, the field
    ''' becomes Nothing and the table's own InitVars is not called.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableqry_TRANSPORT_PRINT_DATA = CType(MyBase.Tables("qry_TRANSPORT_PRINT_DATA"), qry_TRANSPORT_PRINT_DATADataTable)
        If Me.tableqry_TRANSPORT_PRINT_DATA IsNot Nothing Then Me.tableqry_TRANSPORT_PRINT_DATA.InitVars()
    End Sub

    ''' <summary>
    ''' After the base DataSet copies the schema into a new instance, InitVars on the copy re-reads
    ''' the table by name, so the clone's typed property points at the clone's own table. The cast
    ''' succeeds only because the copy has this runtime type.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DS_qry_TRANSPORT_PRINT_DATA = CType(MyBase.Clone(), DS_qry_TRANSPORT_PRINT_DATA)
        cln.InitVars()
        Return cln
    End Function

    Partial Public Class qry_TRANSPORT_PRINT_DATADataTable

        ''' <summary>
        ''' The table name is set first, then the table's InitClass runs between BeginInit and
        ''' EndInit. This puts the name in place before any other setup, and the new table has no
        ''' rows.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "qry_TRANSPORT_PRINT_DATA"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' The …Column accessors each return a stored DataColumn, or Nothing if that field was
        ''' never assigned. AUCTION_ADDRESS through AUCTION_ZIP form their own group, apart from the
        ''' BILLING_*, MAILING_*, OWNER_*, STREET_*, DROP_* and PICKUP_* address groups below.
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

        ''' <summary>
        ''' This table has BILLING_CODE but none of the BILLING_BILLING_* or BILLING_MAILING_*
        ''' accessors found on qry_TRANSPORT_INFO. Code that copies between the two typed tables
        ''' therefore cannot map every billing column one to one.
        ''' </summary>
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

        Public ReadOnly Property CALL_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_TIME
            End Get
        End Property

        Public ReadOnly Property COLLECTIONSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLLECTIONS
            End Get
        End Property

        ''' <summary>
        ''' COMBINED_CHARGES also appears in the DS_qry_TRANSPORT_INFO_CALC spec, marked :Decimal
        ''' there. The DataColumn returned here still belongs to this table only, and indexing a
        ''' CALC row with it throws ArgumentException.
        ''' </summary>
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

        ''' <summary>
        ''' DROP_TIME_ACTUAL and DROP_TIME_ESTIMATED are two distinct columns, and nothing here
        ''' derives one from the other.
        ''' </summary>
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
        ''' INACTIVE is exposed only as a column object. No accessor in this class filters rows on
        ''' it, so Count and Item include rows whatever their INACTIVE value.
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

        ''' <summary>
        ''' MAILING_ADDRESS, MAILING_CITY, MAILING_STATE and MAILING_ZIP are separate from the
        ''' OWNER_*, STREET_* and BILLING_* groups. Each accessor returns only its own field.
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

        Public ReadOnly Property MILEAGE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMILEAGE_RATE
            End Get
        End Property

        ''' <summary>
        ''' ODOMETER_END and ODOMETER_START are separate columns, next to TOTAL_DISTANCE,
        ''' PICKUP_DISTANCE and DROP_DISTANCE. No accessor here computes any distance from them.
        ''' </summary>
        Public ReadOnly Property ODOMETER_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnODOMETER_END
            End Get
        End Property

        Public ReadOnly Property ODOMETER_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnODOMETER_START
            End Get
        End Property

        Public ReadOnly Property OWNER_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_ADDRESS
            End Get
        End Property

        Public ReadOnly Property OWNER_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_CITY
            End Get
        End Property

        Public ReadOnly Property OWNER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_NAME
            End Get
        End Property

        Public ReadOnly Property OWNER_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_PHONE
            End Get
        End Property

        Public ReadOnly Property OWNER_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_STATE
            End Get
        End Property

        Public ReadOnly Property OWNER_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_ZIP
            End Get
        End Property

        ''' <summary>
        ''' PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID and PAYMENTS_TOTAL have the same names as columns
        ''' of qry_TRANSPORT_INFO and of the CALC spec. Each table owns its own column objects, so
        ''' they cannot be swapped between tables.
        ''' </summary>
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

        ''' <summary>
        ''' PICKUP_TIME_REQUESTED joins PICKUP_TIME_ACTUAL and PICKUP_TIME_ESTIMATED as a third
        ''' pickup time. The drop side above has only ACTUAL and ESTIMATED.
        ''' </summary>
        Public ReadOnly Property PICKUP_TIME_REQUESTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_REQUESTED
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

        ''' <summary>
        ''' RTTO is listed here under that name exactly; it sits between PO_NUMBER and the STREET_*
        ''' group in this class.
        ''' </summary>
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

        ''' <summary>
        ''' COMPANY_BASE_RATE and TRANSPORT_BASE_RATE, like COMPANY_TAX_RATE and TRANSPORT_TAX_RATE
        ''' below, are pairs of distinct columns. No accessor here picks between them, so calling
        ''' code must choose which rate it reads.
        ''' </summary>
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

        ''' <summary>
        ''' TOTAL_ALL, TOTAL_CHARGE and TOTAL_TAX match the :Double entries of the CALC spec by
        ''' name. TOTAL_DISTANCE has no counterpart there.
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

        ''' <summary>
        ''' TRUCK_NUMBER and EMPLOYEE_CODE are separate columns, and this class ties neither to the
        ''' VEHICLE_* columns that follow.
        ''' </summary>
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

        ''' <summary>
        ''' The VEHICLE_LICENSE_* accessors return four separate columns, for NUMBER, STATE, TYPE
        ''' and YEAR. VEHICLE_LICENSE_YEAR is not the same column as VEHICLE_YEAR.
        ''' </summary>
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
        ''' Returns Rows.Count unchanged. Rows deleted but not yet accepted still count, so a table
        ''' of two accepted rows reports 2 after deleting one, and 1 after AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default indexer, so table(i) yields a typed row. An i below 0 or at least Count throws
        ''' IndexOutOfRangeException, and CType throws InvalidCastException if the row at i is not a
        ''' qry_TRANSPORT_PRINT_DATARow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As qry_TRANSPORT_PRINT_DATARow
            Get
                Return CType(Me.Rows(index), qry_TRANSPORT_PRINT_DATARow)
            End Get
        End Property

        ''' <summary>
        ''' Typed event declared beside the base DataTable's RowChanging event. Its handler receives
        ''' the row already cast to qry_TRANSPORT_PRINT_DATARow.
        ''' </summary>
        Public Event qry_TRANSPORT_PRINT_DATARowChanging As qry_TRANSPORT_PRINT_DATARowChangeEventHandler

        Public Event qry_TRANSPORT_PRINT_DATARowChanged As qry_TRANSPORT_PRINT_DATARowChangeEventHandler

        ''' <summary>
        ''' This class declares three typed events, Changing, Changed and Deleting. All use the same
        ''' delegate, so one handler can serve each of them and can tell them apart through
        ''' e.Action.
        ''' </summary>
        Public Event qry_TRANSPORT_PRINT_DATARowDeleting As qry_TRANSPORT_PRINT_DATARowChangeEventHandler
    End Class
End Class
