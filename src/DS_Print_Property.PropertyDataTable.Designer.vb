Option Strict Off
Option Explicit On

Partial Public Class DS_Print_Property
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_PROPERTYDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_PROPERTYRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_DESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_EFFECTIVE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_EFFECTIVE_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_FAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_FAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_HOURLY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_HOURLY_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_INACTIVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_INACTIVE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_MAILING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_MAILING_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_MAILING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_MAILING_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_MAILING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_MAILING_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_MAILING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_MAILING_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_OWNER_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_OWNER_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_OWNER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_OWNER_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_OWNER_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_OWNER_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_OWNER_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_RENEWAL_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_RENEWAL_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_ZIP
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_PROPERTYRow
            Get
                Return CType(Me.Rows(index),tbl_PROPERTYRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_PROPERTYRowChanging As tbl_PROPERTYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_PROPERTYRowChanged As tbl_PROPERTYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_PROPERTYRowDeleting As tbl_PROPERTYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_PROPERTYRowDeleted As tbl_PROPERTYRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_PROPERTYRow(ByVal row As tbl_PROPERTYRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_PROPERTYRow( _
                    ByVal PROPERTY_ACCOUNT_NUMBER As String,  _
                    ByVal PROPERTY_ADDRESS As String,  _
                    ByVal PROPERTY_BILLING_CODE As String,  _
                    ByVal PROPERTY_BILLING_NAME As String,  _
                    ByVal PROPERTY_CITY As String,  _
                    ByVal PROPERTY_COMMENTS As String,  _
                    ByVal PROPERTY_COMPANY As String,  _
                    ByVal PROPERTY_CONTRACT_TYPE As String,  _
                    ByVal PROPERTY_DAILY_RATE As Decimal,  _
                    ByVal PROPERTY_DESCRIPTION As String,  _
                    ByVal PROPERTY_EFFECTIVE_DATE As Date,  _
                    ByVal PROPERTY_FAX As String,  _
                    ByVal PROPERTY_HOURLY_RATE As Decimal,  _
                    ByVal PROPERTY_INACTIVE As Boolean,  _
                    ByVal PROPERTY_MAILING_ADDRESS As String,  _
                    ByVal PROPERTY_MAILING_CITY As String,  _
                    ByVal PROPERTY_MAILING_STATE As String,  _
                    ByVal PROPERTY_MAILING_ZIP As String,  _
                    ByVal PROPERTY_NAME As String,  _
                    ByVal PROPERTY_OWNER_ADDRESS As String,  _
                    ByVal PROPERTY_OWNER_CITY As String,  _
                    ByVal PROPERTY_OWNER_NAME As String,  _
                    ByVal PROPERTY_OWNER_PHONE As String,  _
                    ByVal PROPERTY_OWNER_STATE As String,  _
                    ByVal PROPERTY_OWNER_ZIP As String,  _
                    ByVal PROPERTY_PHONE As String,  _
                    ByVal PROPERTY_RENEWAL_DATE As Date,  _
                    ByVal PROPERTY_STATE As String,  _
                    ByVal PROPERTY_ZIP As String) As tbl_PROPERTYRow
            Dim rowtbl_PROPERTYRow As tbl_PROPERTYRow = CType(Me.NewRow,tbl_PROPERTYRow)
            Dim columnValuesArray() As Object = New Object() {PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_COMPANY, PROPERTY_CONTRACT_TYPE, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP}
            rowtbl_PROPERTYRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_PROPERTYRow)
            Return rowtbl_PROPERTYRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByPROPERTY_ACCOUNT_NUMBER(ByVal PROPERTY_ACCOUNT_NUMBER As String) As tbl_PROPERTYRow
            Return CType(Me.Rows.Find(New Object() {PROPERTY_ACCOUNT_NUMBER}),tbl_PROPERTYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_PROPERTYDataTable = CType(MyBase.Clone,tbl_PROPERTYDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_PROPERTYDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPROPERTY_ACCOUNT_NUMBER = MyBase.Columns("PROPERTY_ACCOUNT_NUMBER")
            Me.columnPROPERTY_ADDRESS = MyBase.Columns("PROPERTY_ADDRESS")
            Me.columnPROPERTY_BILLING_CODE = MyBase.Columns("PROPERTY_BILLING_CODE")
            Me.columnPROPERTY_BILLING_NAME = MyBase.Columns("PROPERTY_BILLING_NAME")
            Me.columnPROPERTY_CITY = MyBase.Columns("PROPERTY_CITY")
            Me.columnPROPERTY_COMMENTS = MyBase.Columns("PROPERTY_COMMENTS")
            Me.columnPROPERTY_COMPANY = MyBase.Columns("PROPERTY_COMPANY")
            Me.columnPROPERTY_CONTRACT_TYPE = MyBase.Columns("PROPERTY_CONTRACT_TYPE")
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPROPERTY_ACCOUNT_NUMBER = New Global.System.Data.DataColumn("PROPERTY_ACCOUNT_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_ACCOUNT_NUMBER)
            Me.columnPROPERTY_ADDRESS = New Global.System.Data.DataColumn("PROPERTY_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_ADDRESS)
            Me.columnPROPERTY_BILLING_CODE = New Global.System.Data.DataColumn("PROPERTY_BILLING_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_BILLING_CODE)
            Me.columnPROPERTY_BILLING_NAME = New Global.System.Data.DataColumn("PROPERTY_BILLING_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_BILLING_NAME)
            Me.columnPROPERTY_CITY = New Global.System.Data.DataColumn("PROPERTY_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_CITY)
            Me.columnPROPERTY_COMMENTS = New Global.System.Data.DataColumn("PROPERTY_COMMENTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_COMMENTS)
            Me.columnPROPERTY_COMPANY = New Global.System.Data.DataColumn("PROPERTY_COMPANY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_COMPANY)
            Me.columnPROPERTY_CONTRACT_TYPE = New Global.System.Data.DataColumn("PROPERTY_CONTRACT_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_CONTRACT_TYPE)
            Me.columnPROPERTY_DAILY_RATE = New Global.System.Data.DataColumn("PROPERTY_DAILY_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_DAILY_RATE)
            Me.columnPROPERTY_DESCRIPTION = New Global.System.Data.DataColumn("PROPERTY_DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_DESCRIPTION)
            Me.columnPROPERTY_EFFECTIVE_DATE = New Global.System.Data.DataColumn("PROPERTY_EFFECTIVE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_EFFECTIVE_DATE)
            Me.columnPROPERTY_FAX = New Global.System.Data.DataColumn("PROPERTY_FAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_FAX)
            Me.columnPROPERTY_HOURLY_RATE = New Global.System.Data.DataColumn("PROPERTY_HOURLY_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_HOURLY_RATE)
            Me.columnPROPERTY_INACTIVE = New Global.System.Data.DataColumn("PROPERTY_INACTIVE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_INACTIVE)
            Me.columnPROPERTY_MAILING_ADDRESS = New Global.System.Data.DataColumn("PROPERTY_MAILING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_MAILING_ADDRESS)
            Me.columnPROPERTY_MAILING_CITY = New Global.System.Data.DataColumn("PROPERTY_MAILING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_MAILING_CITY)
            Me.columnPROPERTY_MAILING_STATE = New Global.System.Data.DataColumn("PROPERTY_MAILING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_MAILING_STATE)
            Me.columnPROPERTY_MAILING_ZIP = New Global.System.Data.DataColumn("PROPERTY_MAILING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_MAILING_ZIP)
            Me.columnPROPERTY_NAME = New Global.System.Data.DataColumn("PROPERTY_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_NAME)
            Me.columnPROPERTY_OWNER_ADDRESS = New Global.System.Data.DataColumn("PROPERTY_OWNER_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_OWNER_ADDRESS)
            Me.columnPROPERTY_OWNER_CITY = New Global.System.Data.DataColumn("PROPERTY_OWNER_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_OWNER_CITY)
            Me.columnPROPERTY_OWNER_NAME = New Global.System.Data.DataColumn("PROPERTY_OWNER_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_OWNER_NAME)
            Me.columnPROPERTY_OWNER_PHONE = New Global.System.Data.DataColumn("PROPERTY_OWNER_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_OWNER_PHONE)
            Me.columnPROPERTY_OWNER_STATE = New Global.System.Data.DataColumn("PROPERTY_OWNER_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_OWNER_STATE)
            Me.columnPROPERTY_OWNER_ZIP = New Global.System.Data.DataColumn("PROPERTY_OWNER_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_OWNER_ZIP)
            Me.columnPROPERTY_PHONE = New Global.System.Data.DataColumn("PROPERTY_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_PHONE)
            Me.columnPROPERTY_RENEWAL_DATE = New Global.System.Data.DataColumn("PROPERTY_RENEWAL_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_RENEWAL_DATE)
            Me.columnPROPERTY_STATE = New Global.System.Data.DataColumn("PROPERTY_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_STATE)
            Me.columnPROPERTY_ZIP = New Global.System.Data.DataColumn("PROPERTY_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_ZIP)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnPROPERTY_ACCOUNT_NUMBER}, true))
            Me.columnPROPERTY_ACCOUNT_NUMBER.AllowDBNull = false
            Me.columnPROPERTY_ACCOUNT_NUMBER.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_PROPERTYRow() As tbl_PROPERTYRow
            Return CType(Me.NewRow,tbl_PROPERTYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_PROPERTYRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_PROPERTYRow)
        End Function
        
    End Class
    
End Class
