Partial Public Class DS_IMP_Find_Results
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_INFODataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_IMPOUND_INFORow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ODOMETER_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnODOMETER_END
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ODOMETER_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnODOMETER_START
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_FLATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_FLAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qry_IMPOUND_INFORow
            Get
                Return CType(Me.Rows(index),qry_IMPOUND_INFORow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_INFORowChanging As qry_IMPOUND_INFORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_INFORowChanged As qry_IMPOUND_INFORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_INFORowDeleting As qry_IMPOUND_INFORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_INFORowDeleted As qry_IMPOUND_INFORowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addqry_IMPOUND_INFORow(ByVal row As qry_IMPOUND_INFORow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addqry_IMPOUND_INFORow( _
                    ByVal ABANDONED As Boolean,  _
                    ByVal AGENCY_DAILY_RATE As Decimal,  _
                    ByVal AGENCY_HOURLY_RATE As Decimal,  _
                    ByVal AGENCY_NAME As String,  _
                    ByVal AGENT_NAME As String,  _
                    ByVal AUCTION_ADVERTISED As Date,  _
                    ByVal AUCTION_DATE As Date,  _
                    ByVal AUCTION_DRIVER_LICENSE As String,  _
                    ByVal AUCTION_NAME As String,  _
                    ByVal AUCTION_NAME_CITY As String,  _
                    ByVal AUCTION_NAME_PHONE As String,  _
                    ByVal AUCTION_NAME_STATE As String,  _
                    ByVal AUCTION_NAME_STREET As String,  _
                    ByVal AUCTION_NAME_ZIP As String,  _
                    ByVal AUTHORIZED_AGENT As String,  _
                    ByVal AVR_RETURNED As Date,  _
                    ByVal BILLING_ADDRESS As String,  _
                    ByVal BILLING_BILLING_ADDRESS As String,  _
                    ByVal BILLING_BILLING_CITY As String,  _
                    ByVal BILLING_BILLING_STATE As String,  _
                    ByVal BILLING_BILLING_ZIP As String,  _
                    ByVal BILLING_CITY As String,  _
                    ByVal BILLING_FAX As String,  _
                    ByVal BILLING_MAILING_ADDRESS As String,  _
                    ByVal BILLING_MAILING_CITY As String,  _
                    ByVal BILLING_MAILING_STATE As String,  _
                    ByVal BILLING_MAILING_ZIP As String,  _
                    ByVal BILLING_NAME As String,  _
                    ByVal BILLING_PHONE As String,  _
                    ByVal BILLING_STATE As String,  _
                    ByVal BILLING_ZIP As String,  _
                    ByVal CALL_NUMBER As String,  _
                    ByVal CERTIFIED_MAIL As String,  _
                    ByVal COLLECTIONS As Decimal,  _
                    ByVal COMMENTS As String,  _
                    ByVal COMMISSION As Boolean,  _
                    ByVal COMPANY_NAME As String,  _
                    ByVal COURT_NAME As String,  _
                    ByVal DROP_DISTANCE As Single,  _
                    ByVal DROP_RATE As Decimal,  _
                    ByVal EMPLOYEE_NAME As String,  _
                    ByVal HOLD_TIME As Single,  _
                    ByVal IMPOUND_END As Date,  _
                    ByVal IMPOUND_LOC As String,  _
                    ByVal IMPOUND_LOC_CITY As String,  _
                    ByVal IMPOUND_LOC_ST_ADD As String,  _
                    ByVal IMPOUND_LOC_STATE As String,  _
                    ByVal IMPOUND_LOC_ZIP As String,  _
                    ByVal IMPOUND_START As Date,  _
                    ByVal INCIDENT_NUMBER As String,  _
                    ByVal INFRACTION_NUMBER As String,  _
                    ByVal INVOICE_NUMBER As String,  _
                    ByVal JUNK As Boolean,  _
                    ByVal LO_ADDRESS As String,  _
                    ByVal LO_CITY As String,  _
                    ByVal LO_NAME As String,  _
                    ByVal LO_PHONE As String,  _
                    ByVal LO_STATE As String,  _
                    ByVal LO_ZIP As String,  _
                    ByVal NO_STORAGE_LIMIT As Boolean,  _
                    ByVal OFFICER_BADGE As String,  _
                    ByVal OFFICER_NAME As String,  _
                    ByVal PAYMENT_BASE_AMOUNT As Decimal,  _
                    ByVal PAYMENT_DEPOSIT As Boolean,  _
                    ByVal PAYMENTS_TOTAL As Decimal,  _
                    ByVal PICKUP_DISTANCE As Single,  _
                    ByVal PICKUP_RATE As Decimal,  _
                    ByVal PO_NUMBER As String,  _
                    ByVal PRINT_AVR As Boolean,  _
                    ByVal PRINT_NOCAS As Boolean,  _
                    ByVal PRINT_NOI As Boolean,  _
                    ByVal PRIVATE_TOW As Boolean,  _
                    ByVal RELEASE_ALIAS As String,  _
                    ByVal RELEASE_DATE As Date,  _
                    ByVal RELEASE_DRIVER_LICENSE As String,  _
                    ByVal RELEASE_NAME As String,  _
                    ByVal RELEASE_NAME_CITY As String,  _
                    ByVal RELEASE_NAME_PHONE As String,  _
                    ByVal RELEASE_NAME_STATE As String,  _
                    ByVal RELEASE_NAME_STREET As String,  _
                    ByVal RELEASE_NAME_ZIP As String,  _
                    ByVal REMOVE_INVENTORY As Boolean,  _
                    ByVal REMOVE_STORAGE As Single,  _
                    ByVal RFI As String,  _
                    ByVal RO_ADDRESS As String,  _
                    ByVal RO_CITY As String,  _
                    ByVal RO_NAME As String,  _
                    ByVal RO_PHONE As String,  _
                    ByVal RO_STATE As String,  _
                    ByVal RO_ZIP As String,  _
                    ByVal SALVAGE_VALUE As Decimal,  _
                    ByVal SO_ADDRESS As String,  _
                    ByVal SO_CITY As String,  _
                    ByVal SO_NAME As String,  _
                    ByVal SO_PHONE As String,  _
                    ByVal SO_STATE As String,  _
                    ByVal SO_ZIP As String,  _
                    ByVal STORAGE_LOT As String,  _
                    ByVal TAX_RATE As Single,  _
                    ByVal TOTAL_CHARGE As Double,  _
                    ByVal TOTAL_TAX As Double,  _
                    ByVal TRUCK_NUMBER As String,  _
                    ByVal VEHICLE_BODY As String,  _
                    ByVal VEHICLE_COLOR As String,  _
                    ByVal VEHICLE_DRIVER_NUMBER As String,  _
                    ByVal VEHICLE_DRIVER_STATE As String,  _
                    ByVal VEHICLE_ENGINE_NUMBER As String,  _
                    ByVal VEHICLE_LICENSE_NUMBER As String,  _
                    ByVal VEHICLE_LICENSE_STATE As String,  _
                    ByVal VEHICLE_LICENSE_TYPE As String,  _
                    ByVal VEHICLE_LICENSE_YEAR As String,  _
                    ByVal VEHICLE_MAKE As String,  _
                    ByVal VEHICLE_MODEL As String,  _
                    ByVal VEHICLE_VIN As String,  _
                    ByVal VEHICLE_YEAR As String,  _
                    ByVal CALL_TIME As Date,  _
                    ByVal DROP_TIME_ACTUAL As Date,  _
                    ByVal DROP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_ACTUAL As Date,  _
                    ByVal PICKUP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_REQUESTED As Date,  _
                    ByVal ODOMETER_END As Single,  _
                    ByVal ODOMETER_START As Single,  _
                    ByVal AGENCY_FLAT As Boolean) As qry_IMPOUND_INFORow
            Dim rowqry_IMPOUND_INFORow As qry_IMPOUND_INFORow = CType(Me.NewRow,qry_IMPOUND_INFORow)
            Dim columnValuesArray() As Object = New Object() {ABANDONED, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENT_NAME, AUCTION_ADVERTISED, AUCTION_DATE, AUCTION_DRIVER_LICENSE, AUCTION_NAME, AUCTION_NAME_CITY, AUCTION_NAME_PHONE, AUCTION_NAME_STATE, AUCTION_NAME_STREET, AUCTION_NAME_ZIP, AUTHORIZED_AGENT, AVR_RETURNED, BILLING_ADDRESS, BILLING_BILLING_ADDRESS, BILLING_BILLING_CITY, BILLING_BILLING_STATE, BILLING_BILLING_ZIP, BILLING_CITY, BILLING_FAX, BILLING_MAILING_ADDRESS, BILLING_MAILING_CITY, BILLING_MAILING_STATE, BILLING_MAILING_ZIP, BILLING_NAME, BILLING_PHONE, BILLING_STATE, BILLING_ZIP, CALL_NUMBER, CERTIFIED_MAIL, COLLECTIONS, COMMENTS, COMMISSION, COMPANY_NAME, COURT_NAME, DROP_DISTANCE, DROP_RATE, EMPLOYEE_NAME, HOLD_TIME, IMPOUND_END, IMPOUND_LOC, IMPOUND_LOC_CITY, IMPOUND_LOC_ST_ADD, IMPOUND_LOC_STATE, IMPOUND_LOC_ZIP, IMPOUND_START, INCIDENT_NUMBER, INFRACTION_NUMBER, INVOICE_NUMBER, JUNK, LO_ADDRESS, LO_CITY, LO_NAME, LO_PHONE, LO_STATE, LO_ZIP, NO_STORAGE_LIMIT, OFFICER_BADGE, OFFICER_NAME, PAYMENT_BASE_AMOUNT, PAYMENT_DEPOSIT, PAYMENTS_TOTAL, PICKUP_DISTANCE, PICKUP_RATE, PO_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, PRIVATE_TOW, RELEASE_ALIAS, RELEASE_DATE, RELEASE_DRIVER_LICENSE, RELEASE_NAME, RELEASE_NAME_CITY, RELEASE_NAME_PHONE, RELEASE_NAME_STATE, RELEASE_NAME_STREET, RELEASE_NAME_ZIP, REMOVE_INVENTORY, REMOVE_STORAGE, RFI, RO_ADDRESS, RO_CITY, RO_NAME, RO_PHONE, RO_STATE, RO_ZIP, SALVAGE_VALUE, SO_ADDRESS, SO_CITY, SO_NAME, SO_PHONE, SO_STATE, SO_ZIP, STORAGE_LOT, TAX_RATE, TOTAL_CHARGE, TOTAL_TAX, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_ENGINE_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, CALL_TIME, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, ODOMETER_END, ODOMETER_START, AGENCY_FLAT}
            rowqry_IMPOUND_INFORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqry_IMPOUND_INFORow)
            Return rowqry_IMPOUND_INFORow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByINVOICE_NUMBER(ByVal INVOICE_NUMBER As String) As qry_IMPOUND_INFORow
            Return CType(Me.Rows.Find(New Object() {INVOICE_NUMBER}),qry_IMPOUND_INFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qry_IMPOUND_INFODataTable = CType(MyBase.Clone,qry_IMPOUND_INFODataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qry_IMPOUND_INFODataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnABANDONED = MyBase.Columns("ABANDONED")
            Me.columnAGENCY_DAILY_RATE = MyBase.Columns("AGENCY_DAILY_RATE")
            Me.columnAGENCY_HOURLY_RATE = MyBase.Columns("AGENCY_HOURLY_RATE")
            Me.columnAGENCY_NAME = MyBase.Columns("AGENCY_NAME")
            Me.columnAGENT_NAME = MyBase.Columns("AGENT_NAME")
            Me.columnAUCTION_ADVERTISED = MyBase.Columns("AUCTION_ADVERTISED")
            Me.columnAUCTION_DATE = MyBase.Columns("AUCTION_DATE")
            Me.columnAUCTION_DRIVER_LICENSE = MyBase.Columns("AUCTION_DRIVER_LICENSE")
            Me.columnAUCTION_NAME = MyBase.Columns("AUCTION_NAME")
            Me.columnAUCTION_NAME_CITY = MyBase.Columns("AUCTION_NAME_CITY")
            Me.columnAUCTION_NAME_PHONE = MyBase.Columns("AUCTION_NAME_PHONE")
            Me.columnAUCTION_NAME_STATE = MyBase.Columns("AUCTION_NAME_STATE")
            Me.columnAUCTION_NAME_STREET = MyBase.Columns("AUCTION_NAME_STREET")
            Me.columnAUCTION_NAME_ZIP = MyBase.Columns("AUCTION_NAME_ZIP")
            Me.columnAUTHORIZED_AGENT = MyBase.Columns("AUTHORIZED_AGENT")
            Me.columnAVR_RETURNED = MyBase.Columns("AVR_RETURNED")
            Me.columnBILLING_ADDRESS = MyBase.Columns("BILLING_ADDRESS")
            Me.columnBILLING_BILLING_ADDRESS = MyBase.Columns("BILLING_BILLING_ADDRESS")
            Me.columnBILLING_BILLING_CITY = MyBase.Columns("BILLING_BILLING_CITY")
            Me.columnBILLING_BILLING_STATE = MyBase.Columns("BILLING_BILLING_STATE")
            Me.columnBILLING_BILLING_ZIP = MyBase.Columns("BILLING_BILLING_ZIP")
            Me.columnBILLING_CITY = MyBase.Columns("BILLING_CITY")
            Me.columnBILLING_FAX = MyBase.Columns("BILLING_FAX")
            Me.columnBILLING_MAILING_ADDRESS = MyBase.Columns("BILLING_MAILING_ADDRESS")
            Me.columnBILLING_MAILING_CITY = MyBase.Columns("BILLING_MAILING_CITY")
            Me.columnBILLING_MAILING_STATE = MyBase.Columns("BILLING_MAILING_STATE")
            Me.columnBILLING_MAILING_ZIP = MyBase.Columns("BILLING_MAILING_ZIP")
            Me.columnBILLING_NAME = MyBase.Columns("BILLING_NAME")
            Me.columnBILLING_PHONE = MyBase.Columns("BILLING_PHONE")
            Me.columnBILLING_STATE = MyBase.Columns("BILLING_STATE")
            Me.columnBILLING_ZIP = MyBase.Columns("BILLING_ZIP")
            Me.columnCALL_NUMBER = MyBase.Columns("CALL_NUMBER")
            Me.columnCERTIFIED_MAIL = MyBase.Columns("CERTIFIED_MAIL")
            Me.columnCOLLECTIONS = MyBase.Columns("COLLECTIONS")
            Me.columnCOMMENTS = MyBase.Columns("COMMENTS")
            Me.columnCOMMISSION = MyBase.Columns("COMMISSION")
            Me.columnCOMPANY_NAME = MyBase.Columns("COMPANY_NAME")
            Me.columnCOURT_NAME = MyBase.Columns("COURT_NAME")
            Me.columnDROP_DISTANCE = MyBase.Columns("DROP_DISTANCE")
            Me.columnDROP_RATE = MyBase.Columns("DROP_RATE")
            Me.columnEMPLOYEE_NAME = MyBase.Columns("EMPLOYEE_NAME")
            Me.columnHOLD_TIME = MyBase.Columns("HOLD_TIME")
            Me.columnIMPOUND_END = MyBase.Columns("IMPOUND_END")
            Me.columnIMPOUND_LOC = MyBase.Columns("IMPOUND_LOC")
            Me.columnIMPOUND_LOC_CITY = MyBase.Columns("IMPOUND_LOC_CITY")
            Me.columnIMPOUND_LOC_ST_ADD = MyBase.Columns("IMPOUND_LOC_ST_ADD")
            Me.columnIMPOUND_LOC_STATE = MyBase.Columns("IMPOUND_LOC_STATE")
            Me.columnIMPOUND_LOC_ZIP = MyBase.Columns("IMPOUND_LOC_ZIP")
            Me.columnIMPOUND_START = MyBase.Columns("IMPOUND_START")
            Me.columnINCIDENT_NUMBER = MyBase.Columns("INCIDENT_NUMBER")
            Me.columnINFRACTION_NUMBER = MyBase.Columns("INFRACTION_NUMBER")
            Me.columnINVOICE_NUMBER = MyBase.Columns("INVOICE_NUMBER")
            Me.columnJUNK = MyBase.Columns("JUNK")
            Me.columnLO_ADDRESS = MyBase.Columns("LO_ADDRESS")
            Me.columnLO_CITY = MyBase.Columns("LO_CITY")
            Me.columnLO_NAME = MyBase.Columns("LO_NAME")
            Me.columnLO_PHONE = MyBase.Columns("LO_PHONE")
            Me.columnLO_STATE = MyBase.Columns("LO_STATE")
            Me.columnLO_ZIP = MyBase.Columns("LO_ZIP")
            Me.columnNO_STORAGE_LIMIT = MyBase.Columns("NO_STORAGE_LIMIT")
            Me.columnOFFICER_BADGE = MyBase.Columns("OFFICER_BADGE")
            Me.columnOFFICER_NAME = MyBase.Columns("OFFICER_NAME")
            Me.columnPAYMENT_BASE_AMOUNT = MyBase.Columns("PAYMENT_BASE_AMOUNT")
            Me.columnPAYMENT_DEPOSIT = MyBase.Columns("PAYMENT_DEPOSIT")
            Me.columnPAYMENTS_TOTAL = MyBase.Columns("PAYMENTS_TOTAL")
            Me.columnPICKUP_DISTANCE = MyBase.Columns("PICKUP_DISTANCE")
            Me.columnPICKUP_RATE = MyBase.Columns("PICKUP_RATE")
            Me.columnPO_NUMBER = MyBase.Columns("PO_NUMBER")
            Me.columnPRINT_AVR = MyBase.Columns("PRINT_AVR")
            Me.columnPRINT_NOCAS = MyBase.Columns("PRINT_NOCAS")
            Me.columnPRINT_NOI = MyBase.Columns("PRINT_NOI")
            Me.columnPRIVATE_TOW = MyBase.Columns("PRIVATE_TOW")
            Me.columnRELEASE_ALIAS = MyBase.Columns("RELEASE_ALIAS")
            Me.columnRELEASE_DATE = MyBase.Columns("RELEASE_DATE")
            Me.columnRELEASE_DRIVER_LICENSE = MyBase.Columns("RELEASE_DRIVER_LICENSE")
            Me.columnRELEASE_NAME = MyBase.Columns("RELEASE_NAME")
            Me.columnRELEASE_NAME_CITY = MyBase.Columns("RELEASE_NAME_CITY")
            Me.columnRELEASE_NAME_PHONE = MyBase.Columns("RELEASE_NAME_PHONE")
            Me.columnRELEASE_NAME_STATE = MyBase.Columns("RELEASE_NAME_STATE")
            Me.columnRELEASE_NAME_STREET = MyBase.Columns("RELEASE_NAME_STREET")
            Me.columnRELEASE_NAME_ZIP = MyBase.Columns("RELEASE_NAME_ZIP")
            Me.columnREMOVE_INVENTORY = MyBase.Columns("REMOVE_INVENTORY")
            Me.columnREMOVE_STORAGE = MyBase.Columns("REMOVE_STORAGE")
            Me.columnRFI = MyBase.Columns("RFI")
            Me.columnRO_ADDRESS = MyBase.Columns("RO_ADDRESS")
            Me.columnRO_CITY = MyBase.Columns("RO_CITY")
            Me.columnRO_NAME = MyBase.Columns("RO_NAME")
            Me.columnRO_PHONE = MyBase.Columns("RO_PHONE")
            Me.columnRO_STATE = MyBase.Columns("RO_STATE")
            Me.columnRO_ZIP = MyBase.Columns("RO_ZIP")
            Me.columnSALVAGE_VALUE = MyBase.Columns("SALVAGE_VALUE")
            Me.columnSO_ADDRESS = MyBase.Columns("SO_ADDRESS")
            Me.columnSO_CITY = MyBase.Columns("SO_CITY")
            Me.columnSO_NAME = MyBase.Columns("SO_NAME")
            Me.columnSO_PHONE = MyBase.Columns("SO_PHONE")
            Me.columnSO_STATE = MyBase.Columns("SO_STATE")
            Me.columnSO_ZIP = MyBase.Columns("SO_ZIP")
            Me.columnSTORAGE_LOT = MyBase.Columns("STORAGE_LOT")
            Me.columnTAX_RATE = MyBase.Columns("TAX_RATE")
            Me.columnTOTAL_CHARGE = MyBase.Columns("TOTAL_CHARGE")
            Me.columnTOTAL_TAX = MyBase.Columns("TOTAL_TAX")
            Me.columnTRUCK_NUMBER = MyBase.Columns("TRUCK_NUMBER")
            Me.columnVEHICLE_BODY = MyBase.Columns("VEHICLE_BODY")
            Me.columnVEHICLE_COLOR = MyBase.Columns("VEHICLE_COLOR")
            Me.columnVEHICLE_DRIVER_NUMBER = MyBase.Columns("VEHICLE_DRIVER_NUMBER")
            Me.columnVEHICLE_DRIVER_STATE = MyBase.Columns("VEHICLE_DRIVER_STATE")
            Me.columnVEHICLE_ENGINE_NUMBER = MyBase.Columns("VEHICLE_ENGINE_NUMBER")
            Me.columnVEHICLE_LICENSE_NUMBER = MyBase.Columns("VEHICLE_LICENSE_NUMBER")
            Me.columnVEHICLE_LICENSE_STATE = MyBase.Columns("VEHICLE_LICENSE_STATE")
            Me.columnVEHICLE_LICENSE_TYPE = MyBase.Columns("VEHICLE_LICENSE_TYPE")
            Me.columnVEHICLE_LICENSE_YEAR = MyBase.Columns("VEHICLE_LICENSE_YEAR")
            Me.columnVEHICLE_MAKE = MyBase.Columns("VEHICLE_MAKE")
            Me.columnVEHICLE_MODEL = MyBase.Columns("VEHICLE_MODEL")
            Me.columnVEHICLE_VIN = MyBase.Columns("VEHICLE_VIN")
            Me.columnVEHICLE_YEAR = MyBase.Columns("VEHICLE_YEAR")
            Me.columnCALL_TIME = MyBase.Columns("CALL_TIME")
            Me.columnDROP_TIME_ACTUAL = MyBase.Columns("DROP_TIME_ACTUAL")
            Me.columnDROP_TIME_ESTIMATED = MyBase.Columns("DROP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_ACTUAL = MyBase.Columns("PICKUP_TIME_ACTUAL")
            Me.columnPICKUP_TIME_ESTIMATED = MyBase.Columns("PICKUP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_REQUESTED = MyBase.Columns("PICKUP_TIME_REQUESTED")
            Me.columnODOMETER_END = MyBase.Columns("ODOMETER_END")
            Me.columnODOMETER_START = MyBase.Columns("ODOMETER_START")
            Me.columnAGENCY_FLAT = MyBase.Columns("AGENCY_FLAT")
        End Sub
        
    End Class
    
End Class
