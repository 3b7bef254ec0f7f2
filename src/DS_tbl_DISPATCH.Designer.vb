Option Strict Off
Option Explicit On

Partial Public Class DS_tbl_DISPATCH
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_DISPATCHDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_DISPATCHRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_TIME_REQUESTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_REQUESTED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PO_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPO_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QUEUE_ORDER_CURRENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQUEUE_ORDER_CURRENT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QUEUE_ORDER_NEWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQUEUE_ORDER_NEW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TAX_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAX_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTAL_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_DISTANCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TRUCK_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRUCK_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_BODYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_BODY
            End Get
        End Property
        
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
        Public ReadOnly Property ACCT_REFERENCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACCT_REFERENCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEPT_RECORDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEPT_RECORD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PD_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPD_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REASON_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREASON_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZONE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZONE_NUMBER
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
        Public ReadOnly Property DISPATCH_LAST_UPDATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISPATCH_LAST_UPDATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TDCOM_CALL_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDCOM_CALL_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TDCOM_LOGISTICS_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDCOM_LOGISTICS_ID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_DISPATCHRow
            Get
                Return CType(Me.Rows(index),tbl_DISPATCHRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DISPATCHRowChanging As tbl_DISPATCHRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DISPATCHRowChanged As tbl_DISPATCHRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DISPATCHRowDeleting As tbl_DISPATCHRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DISPATCHRowDeleted As tbl_DISPATCHRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_DISPATCHRow(ByVal row As tbl_DISPATCHRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_DISPATCHRow( _
                    ByVal BASE_RATE As Decimal,  _
                    ByVal BILLING_NAME As String,  _
                    ByVal CALL_NUMBER As String,  _
                    ByVal CALL_TIME As Date,  _
                    ByVal COMMENTS As String,  _
                    ByVal COMPANY_NAME As String,  _
                    ByVal CONTACT_NAME As String,  _
                    ByVal CONTACT_PHONE As String,  _
                    ByVal CURRENT_STATUS As String,  _
                    ByVal DISPATCH_COMPLETE As Boolean,  _
                    ByVal DROP_ADDRESS As String,  _
                    ByVal DROP_CITY As String,  _
                    ByVal DROP_DISTANCE As Single,  _
                    ByVal DROP_LOCATION As String,  _
                    ByVal DROP_RATE As Decimal,  _
                    ByVal DROP_STATE As String,  _
                    ByVal DROP_TIME_ACTUAL As Date,  _
                    ByVal DROP_TIME_ESTIMATED As Date,  _
                    ByVal DROP_ZIP As String,  _
                    ByVal EMPLOYEE_CODE As String,  _
                    ByVal ESTIMATED_TRANSIT_TIME As Single,  _
                    ByVal EXTRA_MILES As Single,  _
                    ByVal EXTRA_MILES_RATE As Decimal,  _
                    ByVal INVOICE_NUMBER As String,  _
                    ByVal PICKUP_ADDRESS As String,  _
                    ByVal PICKUP_CITY As String,  _
                    ByVal PICKUP_DISTANCE As Single,  _
                    ByVal PICKUP_LOCATION As String,  _
                    ByVal PICKUP_RATE As Decimal,  _
                    ByVal PICKUP_STATE As String,  _
                    ByVal PICKUP_TIME_ACTUAL As Date,  _
                    ByVal PICKUP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_REQUESTED As Date,  _
                    ByVal PICKUP_ZIP As String,  _
                    ByVal PO_NUMBER As String,  _
                    ByVal QUEUE_ORDER_CURRENT As Single,  _
                    ByVal QUEUE_ORDER_NEW As Single,  _
                    ByVal TAX_RATE As Single,  _
                    ByVal TOTAL_DISTANCE As Single,  _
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
                    ByVal ACCT_REFERENCE As String,  _
                    ByVal DEPT_RECORD As String,  _
                    ByVal PD_CODE As String,  _
                    ByVal REASON_CODE As String,  _
                    ByVal ZONE_NUMBER As String,  _
                    ByVal ODOMETER_END As Double,  _
                    ByVal ODOMETER_START As Double,  _
                    ByVal DISPATCH_LAST_UPDATED As Date,  _
                    ByVal TDCOM_CALL_ID As Integer,  _
                    ByVal TDCOM_LOGISTICS_ID As Integer) As tbl_DISPATCHRow
            Dim rowtbl_DISPATCHRow As tbl_DISPATCHRow = CType(Me.NewRow,tbl_DISPATCHRow)
            Dim columnValuesArray() As Object = New Object() {BASE_RATE, BILLING_NAME, CALL_NUMBER, CALL_TIME, COMMENTS, COMPANY_NAME, CONTACT_NAME, CONTACT_PHONE, CURRENT_STATUS, DISPATCH_COMPLETE, DROP_ADDRESS, DROP_CITY, DROP_DISTANCE, DROP_LOCATION, DROP_RATE, DROP_STATE, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, DROP_ZIP, EMPLOYEE_CODE, ESTIMATED_TRANSIT_TIME, EXTRA_MILES, EXTRA_MILES_RATE, INVOICE_NUMBER, PICKUP_ADDRESS, PICKUP_CITY, PICKUP_DISTANCE, PICKUP_LOCATION, PICKUP_RATE, PICKUP_STATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, PICKUP_ZIP, PO_NUMBER, QUEUE_ORDER_CURRENT, QUEUE_ORDER_NEW, TAX_RATE, TOTAL_DISTANCE, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, ACCT_REFERENCE, DEPT_RECORD, PD_CODE, REASON_CODE, ZONE_NUMBER, ODOMETER_END, ODOMETER_START, DISPATCH_LAST_UPDATED, TDCOM_CALL_ID, TDCOM_LOGISTICS_ID}
            rowtbl_DISPATCHRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_DISPATCHRow)
            Return rowtbl_DISPATCHRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCALL_NUMBER(ByVal CALL_NUMBER As String) As tbl_DISPATCHRow
            Return CType(Me.Rows.Find(New Object() {CALL_NUMBER}),tbl_DISPATCHRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_DISPATCHDataTable = CType(MyBase.Clone,tbl_DISPATCHDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_DISPATCHDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBASE_RATE = MyBase.Columns("BASE_RATE")
            Me.columnBILLING_NAME = MyBase.Columns("BILLING_NAME")
            Me.columnCALL_NUMBER = MyBase.Columns("CALL_NUMBER")
            Me.columnCALL_TIME = MyBase.Columns("CALL_TIME")
            Me.columnCOMMENTS = MyBase.Columns("COMMENTS")
            Me.columnCOMPANY_NAME = MyBase.Columns("COMPANY_NAME")
            Me.columnCONTACT_NAME = MyBase.Columns("CONTACT_NAME")
            Me.columnCONTACT_PHONE = MyBase.Columns("CONTACT_PHONE")
            Me.columnCURRENT_STATUS = MyBase.Columns("CURRENT_STATUS")
            Me.columnDISPATCH_COMPLETE = MyBase.Columns("DISPATCH_COMPLETE")
            Me.columnDROP_ADDRESS = MyBase.Columns("DROP_ADDRESS")
            Me.columnDROP_CITY = MyBase.Columns("DROP_CITY")
            Me.columnDROP_DISTANCE = MyBase.Columns("DROP_DISTANCE")
            Me.columnDROP_LOCATION = MyBase.Columns("DROP_LOCATION")
            Me.columnDROP_RATE = MyBase.Columns("DROP_RATE")
            Me.columnDROP_STATE = MyBase.Columns("DROP_STATE")
            Me.columnDROP_TIME_ACTUAL = MyBase.Columns("DROP_TIME_ACTUAL")
            Me.columnDROP_TIME_ESTIMATED = MyBase.Columns("DROP_TIME_ESTIMATED")
            Me.columnDROP_ZIP = MyBase.Columns("DROP_ZIP")
            Me.columnEMPLOYEE_CODE = MyBase.Columns("EMPLOYEE_CODE")
            Me.columnESTIMATED_TRANSIT_TIME = MyBase.Columns("ESTIMATED_TRANSIT_TIME")
            Me.columnEXTRA_MILES = MyBase.Columns("EXTRA_MILES")
            Me.columnEXTRA_MILES_RATE = MyBase.Columns("EXTRA_MILES_RATE")
            Me.columnINVOICE_NUMBER = MyBase.Columns("INVOICE_NUMBER")
            Me.columnPICKUP_ADDRESS = MyBase.Columns("PICKUP_ADDRESS")
            Me.columnPICKUP_CITY = MyBase.Columns("PICKUP_CITY")
            Me.columnPICKUP_DISTANCE = MyBase.Columns("PICKUP_DISTANCE")
            Me.columnPICKUP_LOCATION = MyBase.Columns("PICKUP_LOCATION")
            Me.columnPICKUP_RATE = MyBase.Columns("PICKUP_RATE")
            Me.columnPICKUP_STATE = MyBase.Columns("PICKUP_STATE")
            Me.columnPICKUP_TIME_ACTUAL = MyBase.Columns("PICKUP_TIME_ACTUAL")
            Me.columnPICKUP_TIME_ESTIMATED = MyBase.Columns("PICKUP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_REQUESTED = MyBase.Columns("PICKUP_TIME_REQUESTED")
            Me.columnPICKUP_ZIP = MyBase.Columns("PICKUP_ZIP")
            Me.columnPO_NUMBER = MyBase.Columns("PO_NUMBER")
            Me.columnQUEUE_ORDER_CURRENT = MyBase.Columns("QUEUE_ORDER_CURRENT")
            Me.columnQUEUE_ORDER_NEW = MyBase.Columns("QUEUE_ORDER_NEW")
            Me.columnTAX_RATE = MyBase.Columns("TAX_RATE")
            Me.columnTOTAL_DISTANCE = MyBase.Columns("TOTAL_DISTANCE")
            Me.columnTRUCK_NUMBER = MyBase.Columns("TRUCK_NUMBER")
            Me.columnVEHICLE_BODY = MyBase.Columns("VEHICLE_BODY")
            Me.columnVEHICLE_COLOR = MyBase.Columns("VEHICLE_COLOR")
            Me.columnVEHICLE_DRIVER_NUMBER = MyBase.Columns("VEHICLE_DRIVER_NUMBER")
            Me.columnVEHICLE_DRIVER_STATE = MyBase.Columns("VEHICLE_DRIVER_STATE")
            Me.columnVEHICLE_LICENSE_NUMBER = MyBase.Columns("VEHICLE_LICENSE_NUMBER")
            Me.columnVEHICLE_LICENSE_STATE = MyBase.Columns("VEHICLE_LICENSE_STATE")
            Me.columnVEHICLE_LICENSE_TYPE = MyBase.Columns("VEHICLE_LICENSE_TYPE")
            Me.columnVEHICLE_LICENSE_YEAR = MyBase.Columns("VEHICLE_LICENSE_YEAR")
            Me.columnVEHICLE_MAKE = MyBase.Columns("VEHICLE_MAKE")
            Me.columnVEHICLE_MODEL = MyBase.Columns("VEHICLE_MODEL")
            Me.columnVEHICLE_VIN = MyBase.Columns("VEHICLE_VIN")
            Me.columnVEHICLE_YEAR = MyBase.Columns("VEHICLE_YEAR")
            Me.columnACCT_REFERENCE = MyBase.Columns("ACCT_REFERENCE")
            Me.columnDEPT_RECORD = MyBase.Columns("DEPT_RECORD")
            Me.columnPD_CODE = MyBase.Columns("PD_CODE")
            Me.columnREASON_CODE = MyBase.Columns("REASON_CODE")
            Me.columnZONE_NUMBER = MyBase.Columns("ZONE_NUMBER")
            Me.columnODOMETER_END = MyBase.Columns("ODOMETER_END")
            Me.columnODOMETER_START = MyBase.Columns("ODOMETER_START")
            Me.columnDISPATCH_LAST_UPDATED = MyBase.Columns("DISPATCH_LAST_UPDATED")
            Me.columnTDCOM_CALL_ID = MyBase.Columns("TDCOM_CALL_ID")
            Me.columnTDCOM_LOGISTICS_ID = MyBase.Columns("TDCOM_LOGISTICS_ID")
        End Sub
        
    End Class
    
End Class
