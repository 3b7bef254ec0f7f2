Partial Public Class DS_TRN_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_TRANSPORT_PRINT_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_TRANSPORT_PRINT_DATARow)
        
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
        
        Private columnOWNER_NAME As Global.System.Data.DataColumn
        
        Private columnOWNER_ADDRESS As Global.System.Data.DataColumn
        
        Private columnOWNER_CITY As Global.System.Data.DataColumn
        
        Private columnOWNER_STATE As Global.System.Data.DataColumn
        
        Private columnOWNER_ZIP As Global.System.Data.DataColumn
        
        Private columnOWNER_PHONE As Global.System.Data.DataColumn
        
        Private columnCALL_TIME As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_REQUESTED As Global.System.Data.DataColumn
        
        Private columnODOMETER_END As Global.System.Data.DataColumn
        
        Private columnODOMETER_START As Global.System.Data.DataColumn
        
        Private columnIS_PAID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_COLORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_COLOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_DRIVER_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_DRIVER_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_DRIVER_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_DRIVER_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_LICENSE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_LICENSE_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_LICENSE_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_LICENSE_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_YEAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_MAKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_MAKE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_MODELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_MODEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_VINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_VIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_YEAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWNER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWNER_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWNER_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWNER_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWNER_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OWNER_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOWNER_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CALL_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_TIME_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_TIME_ACTUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_TIME_ESTIMATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_TIME_ESTIMATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_TIME_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_ACTUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_TIME_ESTIMATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_ESTIMATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_TIME_REQUESTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_REQUESTED
            End Get
        End Property
        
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
        Public ReadOnly Property IS_PAIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIS_PAID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As qry_TRANSPORT_PRINT_DATARow
            Get
                Return CType(Me.Rows(index),qry_TRANSPORT_PRINT_DATARow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_TRANSPORT_PRINT_DATARowChanging As qry_TRANSPORT_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_TRANSPORT_PRINT_DATARowChanged As qry_TRANSPORT_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_TRANSPORT_PRINT_DATARowDeleting As qry_TRANSPORT_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_TRANSPORT_PRINT_DATARowDeleted As qry_TRANSPORT_PRINT_DATARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addqry_TRANSPORT_PRINT_DATARow(ByVal row As qry_TRANSPORT_PRINT_DATARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addqry_TRANSPORT_PRINT_DATARow( _
                    ByVal AUCTION_ADDRESS As String,  _
                    ByVal AUCTION_CITY As String,  _
                    ByVal AUCTION_STATE As String,  _
                    ByVal AUCTION_TIME As String,  _
                    ByVal AUCTION_ZIP As String,  _
                    ByVal AUTHORIZED_AGENT As String,  _
                    ByVal BILLING_ADDRESS As String,  _
                    ByVal BILLING_CITY As String,  _
                    ByVal BILLING_CODE As String,  _
                    ByVal BILLING_NAME As String,  _
                    ByVal BILLING_PHONE As String,  _
                    ByVal BILLING_STATE As String,  _
                    ByVal BILLING_ZIP As String,  _
                    ByVal CALL_NUMBER As String,  _
                    ByVal COLLECTIONS As Decimal,  _
                    ByVal COMBINED_CHARGES As Decimal,  _
                    ByVal COMMENTS As String,  _
                    ByVal COMMISSION As Boolean,  _
                    ByVal COMPANY_FAX As String,  _
                    ByVal COMPANY_NAME As String,  _
                    ByVal COMPANY_PHONE As String,  _
                    ByVal CONTACT_NAME As String,  _
                    ByVal CONTACT_PHONE As String,  _
                    ByVal DROP_ADDRESS As String,  _
                    ByVal DROP_CITY As String,  _
                    ByVal DROP_DISTANCE As Single,  _
                    ByVal DROP_LOCATION As String,  _
                    ByVal DROP_RATE As Decimal,  _
                    ByVal DROP_STATE As String,  _
                    ByVal DROP_ZIP As String,  _
                    ByVal EMPLOYEE_CODE As String,  _
                    ByVal EXTRA_MILES As Single,  _
                    ByVal EXTRA_MILES_RATE As Decimal,  _
                    ByVal INACTIVE As Boolean,  _
                    ByVal INVOICE_NUMBER As String,  _
                    ByVal MAILING_ADDRESS As String,  _
                    ByVal MAILING_CITY As String,  _
                    ByVal MAILING_STATE As String,  _
                    ByVal MAILING_ZIP As String,  _
                    ByVal MILEAGE_RATE As Single,  _
                    ByVal PAYMENT_BASE_AMOUNT As Decimal,  _
                    ByVal PAYMENT_TAX_PAID As Decimal,  _
                    ByVal PAYMENTS_TOTAL As Decimal,  _
                    ByVal PICKUP_ADDRESS As String,  _
                    ByVal PICKUP_CITY As String,  _
                    ByVal PICKUP_DISTANCE As Single,  _
                    ByVal PICKUP_LOCATION As String,  _
                    ByVal PICKUP_RATE As Decimal,  _
                    ByVal PICKUP_STATE As String,  _
                    ByVal PICKUP_ZIP As String,  _
                    ByVal PO_NUMBER As String,  _
                    ByVal RTTO As String,  _
                    ByVal STREET_ADDRESS As String,  _
                    ByVal STREET_CITY As String,  _
                    ByVal STREET_STATE As String,  _
                    ByVal STREET_ZIP As String,  _
                    ByVal TAX_ID As String,  _
                    ByVal COMPANY_BASE_RATE As Single,  _
                    ByVal COMPANY_TAX_RATE As Single,  _
                    ByVal TRANSPORT_BASE_RATE As Decimal,  _
                    ByVal TRANSPORT_TAX_RATE As Single,  _
                    ByVal TOTAL_ALL As Double,  _
                    ByVal TOTAL_CHARGE As Double,  _
                    ByVal TOTAL_DISTANCE As Single,  _
                    ByVal TOTAL_TAX As Double,  _
                    ByVal TOW_END As Date,  _
                    ByVal TOW_START As Date,  _
                    ByVal TRUCK_NUMBER As String,  _
                    ByVal VEHICLE_BODY As String,  _
                    ByVal VEHICLE_COLOR As String,  _
                    ByVal VEHICLE_DRIVER_NUMBER As String,  _
                    ByVal VEHICLE_DRIVER_STATE As String,  _
                    ByVal VEHICLE_LICENSE_NUMBER As String,  _
                    ByVal VEHICLE_LICENSE_STATE As String,  _
                    ByVal VEHICLE_LICENSE_TYPE As String,  _
                    ByVal VEHICLE_LICENSE_YEAR As String,  _
                    ByVal VEHICLE_MAKE As String,  _
                    ByVal VEHICLE_MODEL As String,  _
                    ByVal VEHICLE_VIN As String,  _
                    ByVal VEHICLE_YEAR As String,  _
                    ByVal OWNER_NAME As String,  _
                    ByVal OWNER_ADDRESS As String,  _
                    ByVal OWNER_CITY As String,  _
                    ByVal OWNER_STATE As String,  _
                    ByVal OWNER_ZIP As String,  _
                    ByVal OWNER_PHONE As String,  _
                    ByVal CALL_TIME As Date,  _
                    ByVal DROP_TIME_ACTUAL As Date,  _
                    ByVal DROP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_ACTUAL As Date,  _
                    ByVal PICKUP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_REQUESTED As Date,  _
                    ByVal ODOMETER_END As Single,  _
                    ByVal ODOMETER_START As Single,  _
                    ByVal IS_PAID As Boolean) As qry_TRANSPORT_PRINT_DATARow
            Dim rowqry_TRANSPORT_PRINT_DATARow As qry_TRANSPORT_PRINT_DATARow = CType(Me.NewRow,qry_TRANSPORT_PRINT_DATARow)
            Dim columnValuesArray() As Object = New Object() {AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, AUTHORIZED_AGENT, BILLING_ADDRESS, BILLING_CITY, BILLING_CODE, BILLING_NAME, BILLING_PHONE, BILLING_STATE, BILLING_ZIP, CALL_NUMBER, COLLECTIONS, COMBINED_CHARGES, COMMENTS, COMMISSION, COMPANY_FAX, COMPANY_NAME, COMPANY_PHONE, CONTACT_NAME, CONTACT_PHONE, DROP_ADDRESS, DROP_CITY, DROP_DISTANCE, DROP_LOCATION, DROP_RATE, DROP_STATE, DROP_ZIP, EMPLOYEE_CODE, EXTRA_MILES, EXTRA_MILES_RATE, INACTIVE, INVOICE_NUMBER, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, MILEAGE_RATE, PAYMENT_BASE_AMOUNT, PAYMENT_TAX_PAID, PAYMENTS_TOTAL, PICKUP_ADDRESS, PICKUP_CITY, PICKUP_DISTANCE, PICKUP_LOCATION, PICKUP_RATE, PICKUP_STATE, PICKUP_ZIP, PO_NUMBER, RTTO, STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, TAX_ID, COMPANY_BASE_RATE, COMPANY_TAX_RATE, TRANSPORT_BASE_RATE, TRANSPORT_TAX_RATE, TOTAL_ALL, TOTAL_CHARGE, TOTAL_DISTANCE, TOTAL_TAX, TOW_END, TOW_START, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, OWNER_NAME, OWNER_ADDRESS, OWNER_CITY, OWNER_STATE, OWNER_ZIP, OWNER_PHONE, CALL_TIME, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, ODOMETER_END, ODOMETER_START, IS_PAID}
            rowqry_TRANSPORT_PRINT_DATARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqry_TRANSPORT_PRINT_DATARow)
            Return rowqry_TRANSPORT_PRINT_DATARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qry_TRANSPORT_PRINT_DATADataTable = CType(MyBase.Clone,qry_TRANSPORT_PRINT_DATADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qry_TRANSPORT_PRINT_DATADataTable()
        End Function
        
    End Class
    
End Class
