Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_PRINT_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_IMPOUND_PRINT_DATARow)
        
        Private columnODOMETER_START As Global.System.Data.DataColumn
        
        Private columnAGENCY_FLAT As Global.System.Data.DataColumn
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As qry_IMPOUND_PRINT_DATARow
            Get
                Return CType(Me.Rows(index),qry_IMPOUND_PRINT_DATARow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_PRINT_DATARowChanging As qry_IMPOUND_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_PRINT_DATARowChanged As qry_IMPOUND_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_PRINT_DATARowDeleting As qry_IMPOUND_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_PRINT_DATARowDeleted As qry_IMPOUND_PRINT_DATARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addqry_IMPOUND_PRINT_DATARow(ByVal row As qry_IMPOUND_PRINT_DATARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addqry_IMPOUND_PRINT_DATARow( _
                    ByVal ABANDONED As Boolean,  _
                    ByVal AGENCY_ADDRESS As String,  _
                    ByVal AGENCY_CITY As String,  _
                    ByVal AGENCY_DAILY_RATE As Decimal,  _
                    ByVal AGENCY_HOURLY_RATE As Decimal,  _
                    ByVal AGENCY_NAME As String,  _
                    ByVal AGENCY_PHONE As String,  _
                    ByVal AGENCY_STATE As String,  _
                    ByVal AGENCY_ZIP As String,  _
                    ByVal AGENT_ADDRESS As String,  _
                    ByVal AGENT_CITY As String,  _
                    ByVal AGENT_NAME As String,  _
                    ByVal AGENT_PHONE As String,  _
                    ByVal AGENT_STATE As String,  _
                    ByVal AGENT_ZIP As String,  _
                    ByVal AUCTION_ADDRESS As String,  _
                    ByVal AUCTION_ADVERTISED As Date,  _
                    ByVal AUCTION_CITY As String,  _
                    ByVal AUCTION_DATE As Date,  _
                    ByVal AUCTION_DRIVER_LICENSE As String,  _
                    ByVal AUCTION_NAME As String,  _
                    ByVal AUCTION_NAME_CITY As String,  _
                    ByVal AUCTION_NAME_PHONE As String,  _
                    ByVal AUCTION_NAME_STATE As String,  _
                    ByVal AUCTION_NAME_STREET As String,  _
                    ByVal AUCTION_NAME_ZIP As String,  _
                    ByVal AUCTION_STATE As String,  _
                    ByVal AUCTION_TIME As String,  _
                    ByVal AUCTION_ZIP As String,  _
                    ByVal AUTHORIZED_AGENT As String,  _
                    ByVal AVR_PRINT_DATE As Date,  _
                    ByVal AVR_RETURNED As Date,  _
                    ByVal BASE_RATE As Single,  _
                    ByVal BILLING_ADDRESS As String,  _
                    ByVal BILLING_CITY As String,  _
                    ByVal BILLING_NAME As String,  _
                    ByVal BILLING_PHONE As String,  _
                    ByVal BILLING_STATE As String,  _
                    ByVal BILLING_ZIP As String,  _
                    ByVal CALL_NUMBER As String,  _
                    ByVal CERTIFIED_MAIL As String,  _
                    ByVal COLLECTIONS As Decimal,  _
                    ByVal COMMENTS As String,  _
                    ByVal COMPANY_COUNTY As String,  _
                    ByVal COMPANY_FAX As String,  _
                    ByVal COMPANY_NAME As String,  _
                    ByVal COMPANY_PHONE As String,  _
                    ByVal COMPANY_STATE As String,  _
                    ByVal COURT_ADDRESS As String,  _
                    ByVal COURT_CITY As String,  _
                    ByVal COURT_NAME As String,  _
                    ByVal COURT_PHONE As String,  _
                    ByVal COURT_STATE As String,  _
                    ByVal COURT_ZIP As String,  _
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
                    ByVal LO_ADDRESS As String,  _
                    ByVal LO_CITY As String,  _
                    ByVal LO_NAME As String,  _
                    ByVal LO_PHONE As String,  _
                    ByVal LO_STATE As String,  _
                    ByVal LO_ZIP As String,  _
                    ByVal MAILING_ADDRESS As String,  _
                    ByVal MAILING_CITY As String,  _
                    ByVal MAILING_STATE As String,  _
                    ByVal MAILING_ZIP As String,  _
                    ByVal MILEAGE_RATE As Single,  _
                    ByVal NO_STORAGE_LIMIT As Boolean,  _
                    ByVal NOCAS_PRINT_DATE As Date,  _
                    ByVal NOI_PRINT_DATE As Date,  _
                    ByVal OFFICER_BADGE As String,  _
                    ByVal OFFICER_NAME As String,  _
                    ByVal PAYMENT_BASE_AMOUNT As Decimal,  _
                    ByVal PAYMENT_DEPOSIT As Boolean,  _
                    ByVal PAYMENT_TAX_PAID As Decimal,  _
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
                    ByVal RTTO As String,  _
                    ByVal SALVAGE_VALUE As Decimal,  _
                    ByVal SO_ADDRESS As String,  _
                    ByVal SO_CITY As String,  _
                    ByVal SO_NAME As String,  _
                    ByVal SO_PHONE As String,  _
                    ByVal SO_STATE As String,  _
                    ByVal SO_ZIP As String,  _
                    ByVal STORAGE_LOT As String,  _
                    ByVal STREET_ADDRESS As String,  _
                    ByVal STREET_CITY As String,  _
                    ByVal STREET_STATE As String,  _
                    ByVal STREET_ZIP As String,  _
                    ByVal TAX_ID As String,  _
                    ByVal TAX_RATE As Single,  _
                    ByVal TOTAL_ALL As Double,  _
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
                    ByVal COMMISSION As Boolean,  _
                    ByVal JUNK As Boolean,  _
                    ByVal CALL_TIME As Date,  _
                    ByVal DROP_TIME_ACTUAL As Date,  _
                    ByVal DROP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_ACTUAL As Date,  _
                    ByVal PICKUP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_REQUESTED As Date,  _
                    ByVal ODOMETER_END As Single,  _
                    ByVal ODOMETER_START As Single,  _
                    ByVal AGENCY_FLAT As Boolean) As qry_IMPOUND_PRINT_DATARow
            Dim qry_IMPOUND_PRINT_DATARowNew As qry_IMPOUND_PRINT_DATARow = CType(Me.NewRow,qry_IMPOUND_PRINT_DATARow)
            Dim columnValuesArray() As Object = New Object() {ABANDONED, AGENCY_ADDRESS, AGENCY_CITY, AGENCY_DAILY_RATE, AGENCY_HOURLY_RATE, AGENCY_NAME, AGENCY_PHONE, AGENCY_STATE, AGENCY_ZIP, AGENT_ADDRESS, AGENT_CITY, AGENT_NAME, AGENT_PHONE, AGENT_STATE, AGENT_ZIP, AUCTION_ADDRESS, AUCTION_ADVERTISED, AUCTION_CITY, AUCTION_DATE, AUCTION_DRIVER_LICENSE, AUCTION_NAME, AUCTION_NAME_CITY, AUCTION_NAME_PHONE, AUCTION_NAME_STATE, AUCTION_NAME_STREET, AUCTION_NAME_ZIP, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, AUTHORIZED_AGENT, AVR_PRINT_DATE, AVR_RETURNED, BASE_RATE, BILLING_ADDRESS, BILLING_CITY, BILLING_NAME, BILLING_PHONE, BILLING_STATE, BILLING_ZIP, CALL_NUMBER, CERTIFIED_MAIL, COLLECTIONS, COMMENTS, COMPANY_COUNTY, COMPANY_FAX, COMPANY_NAME, COMPANY_PHONE, COMPANY_STATE, COURT_ADDRESS, COURT_CITY, COURT_NAME, COURT_PHONE, COURT_STATE, COURT_ZIP, DROP_DISTANCE, DROP_RATE, EMPLOYEE_NAME, HOLD_TIME, IMPOUND_END, IMPOUND_LOC, IMPOUND_LOC_CITY, IMPOUND_LOC_ST_ADD, IMPOUND_LOC_STATE, IMPOUND_LOC_ZIP, IMPOUND_START, INCIDENT_NUMBER, INFRACTION_NUMBER, INVOICE_NUMBER, LO_ADDRESS, LO_CITY, LO_NAME, LO_PHONE, LO_STATE, LO_ZIP, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, MILEAGE_RATE, NO_STORAGE_LIMIT, NOCAS_PRINT_DATE, NOI_PRINT_DATE, OFFICER_BADGE, OFFICER_NAME, PAYMENT_BASE_AMOUNT, PAYMENT_DEPOSIT, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, PICKUP_DISTANCE, PICKUP_RATE, PO_NUMBER, PRINT_AVR, PRINT_NOCAS, PRINT_NOI, PRIVATE_TOW, RELEASE_ALIAS, RELEASE_DATE, RELEASE_DRIVER_LICENSE, RELEASE_NAME, RELEASE_NAME_CITY, RELEASE_NAME_PHONE, RELEASE_NAME_STATE, RELEASE_NAME_STREET, RELEASE_NAME_ZIP, REMOVE_INVENTORY, REMOVE_STORAGE, RFI, RO_ADDRESS, RO_CITY, RO_NAME, RO_PHONE, RO_STATE, RO_ZIP, RTTO, SALVAGE_VALUE, SO_ADDRESS, SO_CITY, SO_NAME, SO_PHONE, SO_STATE, SO_ZIP, STORAGE_LOT, STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, TAX_ID, TAX_RATE, TOTAL_ALL, TOTAL_CHARGE, TOTAL_TAX, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_ENGINE_NUMBER, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, COMMISSION, JUNK, CALL_TIME, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, ODOMETER_END, ODOMETER_START, AGENCY_FLAT}
            qry_IMPOUND_PRINT_DATARowNew.ItemArray = columnValuesArray
            Me.Rows.Add(qry_IMPOUND_PRINT_DATARowNew)
            Return qry_IMPOUND_PRINT_DATARowNew
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qry_IMPOUND_PRINT_DATADataTable = CType(MyBase.Clone,qry_IMPOUND_PRINT_DATADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qry_IMPOUND_PRINT_DATADataTable()
        End Function
        
    End Class
    
End Class
