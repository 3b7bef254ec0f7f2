Option Strict Off
Option Explicit On

Partial Public Class DS_qry_TRANSPORT_PRINT_DATA
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_TRANSPORT_PRINT_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_TRANSPORT_PRINT_DATARow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAUCTION_ADDRESS = New Global.System.Data.DataColumn("AUCTION_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUCTION_ADDRESS)
            Me.columnAUCTION_CITY = New Global.System.Data.DataColumn("AUCTION_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUCTION_CITY)
            Me.columnAUCTION_STATE = New Global.System.Data.DataColumn("AUCTION_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUCTION_STATE)
            Me.columnAUCTION_TIME = New Global.System.Data.DataColumn("AUCTION_TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUCTION_TIME)
            Me.columnAUCTION_ZIP = New Global.System.Data.DataColumn("AUCTION_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUCTION_ZIP)
            Me.columnAUTHORIZED_AGENT = New Global.System.Data.DataColumn("AUTHORIZED_AGENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTHORIZED_AGENT)
            Me.columnBILLING_ADDRESS = New Global.System.Data.DataColumn("BILLING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_ADDRESS)
            Me.columnBILLING_CITY = New Global.System.Data.DataColumn("BILLING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_CITY)
            Me.columnBILLING_CODE = New Global.System.Data.DataColumn("BILLING_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_CODE)
            Me.columnBILLING_NAME = New Global.System.Data.DataColumn("BILLING_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_NAME)
            Me.columnBILLING_PHONE = New Global.System.Data.DataColumn("BILLING_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_PHONE)
            Me.columnBILLING_STATE = New Global.System.Data.DataColumn("BILLING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_STATE)
            Me.columnBILLING_ZIP = New Global.System.Data.DataColumn("BILLING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_ZIP)
            Me.columnCALL_NUMBER = New Global.System.Data.DataColumn("CALL_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALL_NUMBER)
            Me.columnCALL_TIME = New Global.System.Data.DataColumn("CALL_TIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALL_TIME)
            Me.columnCOLLECTIONS = New Global.System.Data.DataColumn("COLLECTIONS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLLECTIONS)
            Me.columnCOMBINED_CHARGES = New Global.System.Data.DataColumn("COMBINED_CHARGES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMBINED_CHARGES)
            Me.columnCOMMENTS = New Global.System.Data.DataColumn("COMMENTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENTS)
            Me.columnCOMMISSION = New Global.System.Data.DataColumn("COMMISSION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMISSION)
            Me.columnCOMPANY_FAX = New Global.System.Data.DataColumn("COMPANY_FAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_FAX)
            Me.columnCOMPANY_NAME = New Global.System.Data.DataColumn("COMPANY_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_NAME)
            Me.columnCOMPANY_PHONE = New Global.System.Data.DataColumn("COMPANY_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_PHONE)
            Me.columnCONTACT_NAME = New Global.System.Data.DataColumn("CONTACT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_NAME)
            Me.columnCONTACT_PHONE = New Global.System.Data.DataColumn("CONTACT_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_PHONE)
            Me.columnDROP_ADDRESS = New Global.System.Data.DataColumn("DROP_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_ADDRESS)
            Me.columnDROP_CITY = New Global.System.Data.DataColumn("DROP_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_CITY)
            Me.columnDROP_DISTANCE = New Global.System.Data.DataColumn("DROP_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_DISTANCE)
            Me.columnDROP_LOCATION = New Global.System.Data.DataColumn("DROP_LOCATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_LOCATION)
            Me.columnDROP_RATE = New Global.System.Data.DataColumn("DROP_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_RATE)
            Me.columnDROP_STATE = New Global.System.Data.DataColumn("DROP_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_STATE)
            Me.columnDROP_TIME_ACTUAL = New Global.System.Data.DataColumn("DROP_TIME_ACTUAL", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_TIME_ACTUAL)
            Me.columnDROP_TIME_ESTIMATED = New Global.System.Data.DataColumn("DROP_TIME_ESTIMATED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_TIME_ESTIMATED)
            Me.columnDROP_ZIP = New Global.System.Data.DataColumn("DROP_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_ZIP)
            Me.columnEMPLOYEE_CODE = New Global.System.Data.DataColumn("EMPLOYEE_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMPLOYEE_CODE)
            Me.columnEXTRA_MILES = New Global.System.Data.DataColumn("EXTRA_MILES", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXTRA_MILES)
            Me.columnEXTRA_MILES_RATE = New Global.System.Data.DataColumn("EXTRA_MILES_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXTRA_MILES_RATE)
            Me.columnINACTIVE = New Global.System.Data.DataColumn("INACTIVE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINACTIVE)
            Me.columnINVOICE_NUMBER = New Global.System.Data.DataColumn("INVOICE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINVOICE_NUMBER)
            Me.columnMAILING_ADDRESS = New Global.System.Data.DataColumn("MAILING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAILING_ADDRESS)
            Me.columnMAILING_CITY = New Global.System.Data.DataColumn("MAILING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAILING_CITY)
            Me.columnMAILING_STATE = New Global.System.Data.DataColumn("MAILING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAILING_STATE)
            Me.columnMAILING_ZIP = New Global.System.Data.DataColumn("MAILING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAILING_ZIP)
            Me.columnMILEAGE_RATE = New Global.System.Data.DataColumn("MILEAGE_RATE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMILEAGE_RATE)
            Me.columnODOMETER_END = New Global.System.Data.DataColumn("ODOMETER_END", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnODOMETER_END)
            Me.columnODOMETER_START = New Global.System.Data.DataColumn("ODOMETER_START", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnODOMETER_START)
            Me.columnOWNER_ADDRESS = New Global.System.Data.DataColumn("OWNER_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_ADDRESS)
            Me.columnOWNER_CITY = New Global.System.Data.DataColumn("OWNER_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_CITY)
            Me.columnOWNER_NAME = New Global.System.Data.DataColumn("OWNER_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_NAME)
            Me.columnOWNER_PHONE = New Global.System.Data.DataColumn("OWNER_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_PHONE)
            Me.columnOWNER_STATE = New Global.System.Data.DataColumn("OWNER_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_STATE)
            Me.columnOWNER_ZIP = New Global.System.Data.DataColumn("OWNER_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOWNER_ZIP)
            Me.columnPAYMENT_BASE_AMOUNT = New Global.System.Data.DataColumn("PAYMENT_BASE_AMOUNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYMENT_BASE_AMOUNT)
            Me.columnPAYMENT_TAX_PAID = New Global.System.Data.DataColumn("PAYMENT_TAX_PAID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYMENT_TAX_PAID)
            Me.columnPAYMENTS_TOTAL = New Global.System.Data.DataColumn("PAYMENTS_TOTAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAYMENTS_TOTAL)
            Me.columnPICKUP_ADDRESS = New Global.System.Data.DataColumn("PICKUP_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_ADDRESS)
            Me.columnPICKUP_CITY = New Global.System.Data.DataColumn("PICKUP_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_CITY)
            Me.columnPICKUP_DISTANCE = New Global.System.Data.DataColumn("PICKUP_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_DISTANCE)
            Me.columnPICKUP_LOCATION = New Global.System.Data.DataColumn("PICKUP_LOCATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_LOCATION)
            Me.columnPICKUP_RATE = New Global.System.Data.DataColumn("PICKUP_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_RATE)
            Me.columnPICKUP_STATE = New Global.System.Data.DataColumn("PICKUP_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_STATE)
            Me.columnPICKUP_TIME_ACTUAL = New Global.System.Data.DataColumn("PICKUP_TIME_ACTUAL", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_ACTUAL)
            Me.columnPICKUP_TIME_ESTIMATED = New Global.System.Data.DataColumn("PICKUP_TIME_ESTIMATED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_ESTIMATED)
            Me.columnPICKUP_TIME_REQUESTED = New Global.System.Data.DataColumn("PICKUP_TIME_REQUESTED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_REQUESTED)
            Me.columnPICKUP_ZIP = New Global.System.Data.DataColumn("PICKUP_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_ZIP)
            Me.columnPO_NUMBER = New Global.System.Data.DataColumn("PO_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_NUMBER)
            Me.columnRTTO = New Global.System.Data.DataColumn("RTTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRTTO)
            Me.columnSTREET_ADDRESS = New Global.System.Data.DataColumn("STREET_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTREET_ADDRESS)
            Me.columnSTREET_CITY = New Global.System.Data.DataColumn("STREET_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTREET_CITY)
            Me.columnSTREET_STATE = New Global.System.Data.DataColumn("STREET_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTREET_STATE)
            Me.columnSTREET_ZIP = New Global.System.Data.DataColumn("STREET_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTREET_ZIP)
            Me.columnTAX_ID = New Global.System.Data.DataColumn("TAX_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAX_ID)
            Me.columnCOMPANY_BASE_RATE = New Global.System.Data.DataColumn("COMPANY_BASE_RATE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_BASE_RATE)
            Me.columnCOMPANY_TAX_RATE = New Global.System.Data.DataColumn("COMPANY_TAX_RATE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_TAX_RATE)
            Me.columnTRANSPORT_BASE_RATE = New Global.System.Data.DataColumn("TRANSPORT_BASE_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRANSPORT_BASE_RATE)
            Me.columnTRANSPORT_TAX_RATE = New Global.System.Data.DataColumn("TRANSPORT_TAX_RATE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRANSPORT_TAX_RATE)
            Me.columnTOTAL_ALL = New Global.System.Data.DataColumn("TOTAL_ALL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_ALL)
            Me.columnTOTAL_CHARGE = New Global.System.Data.DataColumn("TOTAL_CHARGE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_CHARGE)
            Me.columnTOTAL_DISTANCE = New Global.System.Data.DataColumn("TOTAL_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_DISTANCE)
            Me.columnTOTAL_TAX = New Global.System.Data.DataColumn("TOTAL_TAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_TAX)
            Me.columnTOW_END = New Global.System.Data.DataColumn("TOW_END", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOW_END)
            Me.columnTOW_START = New Global.System.Data.DataColumn("TOW_START", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOW_START)
            Me.columnTRUCK_NUMBER = New Global.System.Data.DataColumn("TRUCK_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRUCK_NUMBER)
            Me.columnVEHICLE_BODY = New Global.System.Data.DataColumn("VEHICLE_BODY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_BODY)
            Me.columnVEHICLE_COLOR = New Global.System.Data.DataColumn("VEHICLE_COLOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_COLOR)
            Me.columnVEHICLE_DRIVER_NUMBER = New Global.System.Data.DataColumn("VEHICLE_DRIVER_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_DRIVER_NUMBER)
            Me.columnVEHICLE_DRIVER_STATE = New Global.System.Data.DataColumn("VEHICLE_DRIVER_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_DRIVER_STATE)
            Me.columnVEHICLE_LICENSE_NUMBER = New Global.System.Data.DataColumn("VEHICLE_LICENSE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_NUMBER)
            Me.columnVEHICLE_LICENSE_STATE = New Global.System.Data.DataColumn("VEHICLE_LICENSE_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_STATE)
            Me.columnVEHICLE_LICENSE_TYPE = New Global.System.Data.DataColumn("VEHICLE_LICENSE_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_TYPE)
            Me.columnVEHICLE_LICENSE_YEAR = New Global.System.Data.DataColumn("VEHICLE_LICENSE_YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_YEAR)
            Me.columnVEHICLE_MAKE = New Global.System.Data.DataColumn("VEHICLE_MAKE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_MAKE)
            Me.columnVEHICLE_MODEL = New Global.System.Data.DataColumn("VEHICLE_MODEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_MODEL)
            Me.columnVEHICLE_VIN = New Global.System.Data.DataColumn("VEHICLE_VIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_VIN)
            Me.columnVEHICLE_YEAR = New Global.System.Data.DataColumn("VEHICLE_YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_YEAR)
            Me.columnCOMBINED_CHARGES.ReadOnly = true
            Me.columnPAYMENT_BASE_AMOUNT.ReadOnly = true
            Me.columnPAYMENT_TAX_PAID.ReadOnly = true
            Me.columnPAYMENTS_TOTAL.ReadOnly = true
            Me.columnTOTAL_ALL.ReadOnly = true
            Me.columnTOTAL_CHARGE.ReadOnly = true
            Me.columnTOTAL_TAX.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newqry_TRANSPORT_PRINT_DATARow() As qry_TRANSPORT_PRINT_DATARow
            Return CType(Me.NewRow,qry_TRANSPORT_PRINT_DATARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qry_TRANSPORT_PRINT_DATARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qry_TRANSPORT_PRINT_DATARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.qry_TRANSPORT_PRINT_DATARowChangedEvent) Is Nothing) Then
                RaiseEvent qry_TRANSPORT_PRINT_DATARowChanged(Me, New qry_TRANSPORT_PRINT_DATARowChangeEvent(CType(e.Row,qry_TRANSPORT_PRINT_DATARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.qry_TRANSPORT_PRINT_DATARowChangingEvent) Is Nothing) Then
                RaiseEvent qry_TRANSPORT_PRINT_DATARowChanging(Me, New qry_TRANSPORT_PRINT_DATARowChangeEvent(CType(e.Row,qry_TRANSPORT_PRINT_DATARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.qry_TRANSPORT_PRINT_DATARowDeletedEvent) Is Nothing) Then
                RaiseEvent qry_TRANSPORT_PRINT_DATARowDeleted(Me, New qry_TRANSPORT_PRINT_DATARowChangeEvent(CType(e.Row,qry_TRANSPORT_PRINT_DATARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.qry_TRANSPORT_PRINT_DATARowDeletingEvent) Is Nothing) Then
                RaiseEvent qry_TRANSPORT_PRINT_DATARowDeleting(Me, New qry_TRANSPORT_PRINT_DATARowChangeEvent(CType(e.Row,qry_TRANSPORT_PRINT_DATARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeqry_TRANSPORT_PRINT_DATARow(ByVal row As qry_TRANSPORT_PRINT_DATARow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DS_qry_TRANSPORT_PRINT_DATA = New DS_qry_TRANSPORT_PRINT_DATA
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qry_TRANSPORT_PRINT_DATADataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qry_TRANSPORT_PRINT_DATARow
        Inherits Global.System.Data.DataRow
        
        Private tableqry_TRANSPORT_PRINT_DATA As qry_TRANSPORT_PRINT_DATADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqry_TRANSPORT_PRINT_DATA = CType(Me.Table,qry_TRANSPORT_PRINT_DATADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_ADDRESS' in table 'qry_TRANSPORT_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.AUCTION_ADDRESSColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
