Option Strict Off
Option Explicit On

Partial Public Class DS_tbl_PROPERTY
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_COMPANY_INFODataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_COMPANY_INFORow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_COMPANY_INFORowChanged As tbl_COMPANY_INFORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_COMPANY_INFORowDeleting As tbl_COMPANY_INFORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_COMPANY_INFORowDeleted As tbl_COMPANY_INFORowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_COMPANY_INFORow(ByVal row As tbl_COMPANY_INFORow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_COMPANY_INFORow( _
                    ByVal AUCTION_ADDRESS As String,  _
                    ByVal AUCTION_CITY As String,  _
                    ByVal AUCTION_STATE As String,  _
                    ByVal AUCTION_TIME As String,  _
                    ByVal AUCTION_ZIP As String,  _
                    ByVal AUTHORIZED_AGENT As String,  _
                    ByVal BASE_RATE As Single,  _
                    ByVal COMPANY_COUNTY As String,  _
                    ByVal COMPANY_FAX As String,  _
                    ByVal COMPANY_NAME As String,  _
                    ByVal COMPANY_PHONE As String,  _
                    ByVal COMPANY_STATE As String,  _
                    ByVal FINANCE_CHARGE As Single,  _
                    ByVal LATE_FEE As Single,  _
                    ByVal MAILING_ADDRESS As String,  _
                    ByVal MAILING_CITY As String,  _
                    ByVal MAILING_STATE As String,  _
                    ByVal MAILING_ZIP As String,  _
                    ByVal MILEAGE_RATE As Single,  _
                    ByVal RTTO As String,  _
                    ByVal STREET_ADDRESS As String,  _
                    ByVal STREET_CITY As String,  _
                    ByVal STREET_STATE As String,  _
                    ByVal STREET_ZIP As String,  _
                    ByVal TAX_ID As String,  _
                    ByVal TAX_RATE As Single) As tbl_COMPANY_INFORow
            Dim rowtbl_COMPANY_INFORow As tbl_COMPANY_INFORow = CType(Me.NewRow,tbl_COMPANY_INFORow)
            Dim columnValuesArray() As Object = New Object() {AUCTION_ADDRESS, AUCTION_CITY, AUCTION_STATE, AUCTION_TIME, AUCTION_ZIP, AUTHORIZED_AGENT, BASE_RATE, COMPANY_COUNTY, COMPANY_FAX, COMPANY_NAME, COMPANY_PHONE, COMPANY_STATE, FINANCE_CHARGE, LATE_FEE, MAILING_ADDRESS, MAILING_CITY, MAILING_STATE, MAILING_ZIP, MILEAGE_RATE, RTTO, STREET_ADDRESS, STREET_CITY, STREET_STATE, STREET_ZIP, TAX_ID, TAX_RATE}
            rowtbl_COMPANY_INFORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_COMPANY_INFORow)
            Return rowtbl_COMPANY_INFORow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCOMPANY_NAME(ByVal COMPANY_NAME As String) As tbl_COMPANY_INFORow
            Return CType(Me.Rows.Find(New Object() {COMPANY_NAME}),tbl_COMPANY_INFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_COMPANY_INFODataTable = CType(MyBase.Clone,tbl_COMPANY_INFODataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_COMPANY_INFODataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAUCTION_ADDRESS = MyBase.Columns("AUCTION_ADDRESS")
            Me.columnAUCTION_CITY = MyBase.Columns("AUCTION_CITY")
            Me.columnAUCTION_STATE = MyBase.Columns("AUCTION_STATE")
            Me.columnAUCTION_TIME = MyBase.Columns("AUCTION_TIME")
            Me.columnAUCTION_ZIP = MyBase.Columns("AUCTION_ZIP")
            Me.columnAUTHORIZED_AGENT = MyBase.Columns("AUTHORIZED_AGENT")
            Me.columnBASE_RATE = MyBase.Columns("BASE_RATE")
            Me.columnCOMPANY_COUNTY = MyBase.Columns("COMPANY_COUNTY")
            Me.columnCOMPANY_FAX = MyBase.Columns("COMPANY_FAX")
            Me.columnCOMPANY_NAME = MyBase.Columns("COMPANY_NAME")
            Me.columnCOMPANY_PHONE = MyBase.Columns("COMPANY_PHONE")
            Me.columnCOMPANY_STATE = MyBase.Columns("COMPANY_STATE")
            Me.columnFINANCE_CHARGE = MyBase.Columns("FINANCE_CHARGE")
            Me.columnLATE_FEE = MyBase.Columns("LATE_FEE")
            Me.columnMAILING_ADDRESS = MyBase.Columns("MAILING_ADDRESS")
            Me.columnMAILING_CITY = MyBase.Columns("MAILING_CITY")
            Me.columnMAILING_STATE = MyBase.Columns("MAILING_STATE")
            Me.columnMAILING_ZIP = MyBase.Columns("MAILING_ZIP")
            Me.columnMILEAGE_RATE = MyBase.Columns("MILEAGE_RATE")
            Me.columnRTTO = MyBase.Columns("RTTO")
            Me.columnSTREET_ADDRESS = MyBase.Columns("STREET_ADDRESS")
            Me.columnSTREET_CITY = MyBase.Columns("STREET_CITY")
            Me.columnSTREET_STATE = MyBase.Columns("STREET_STATE")
            Me.columnSTREET_ZIP = MyBase.Columns("STREET_ZIP")
            Me.columnTAX_ID = MyBase.Columns("TAX_ID")
            Me.columnTAX_RATE = MyBase.Columns("TAX_RATE")
        End Sub
        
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
            Me.columnBASE_RATE = New Global.System.Data.DataColumn("BASE_RATE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBASE_RATE)
            Me.columnCOMPANY_COUNTY = New Global.System.Data.DataColumn("COMPANY_COUNTY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_COUNTY)
            Me.columnCOMPANY_FAX = New Global.System.Data.DataColumn("COMPANY_FAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_FAX)
            Me.columnCOMPANY_NAME = New Global.System.Data.DataColumn("COMPANY_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_NAME)
            Me.columnCOMPANY_PHONE = New Global.System.Data.DataColumn("COMPANY_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_PHONE)
            Me.columnCOMPANY_STATE = New Global.System.Data.DataColumn("COMPANY_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_STATE)
            Me.columnFINANCE_CHARGE = New Global.System.Data.DataColumn("FINANCE_CHARGE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFINANCE_CHARGE)
            Me.columnLATE_FEE = New Global.System.Data.DataColumn("LATE_FEE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLATE_FEE)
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
            Me.columnTAX_RATE = New Global.System.Data.DataColumn("TAX_RATE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAX_RATE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCOMPANY_NAME}, true))
            Me.columnCOMPANY_NAME.AllowDBNull = false
            Me.columnCOMPANY_NAME.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_COMPANY_INFORow() As tbl_COMPANY_INFORow
            Return CType(Me.NewRow,tbl_COMPANY_INFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_COMPANY_INFORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_COMPANY_INFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_COMPANY_INFORowChanged(Me, New tbl_COMPANY_INFORowChangeEvent(CType(e.Row,tbl_COMPANY_INFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_COMPANY_INFORowChanging(Me, New tbl_COMPANY_INFORowChangeEvent(CType(e.Row,tbl_COMPANY_INFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_COMPANY_INFORowDeleted(Me, New tbl_COMPANY_INFORowChangeEvent(CType(e.Row,tbl_COMPANY_INFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_COMPANY_INFORowDeleting(Me, New tbl_COMPANY_INFORowChangeEvent(CType(e.Row,tbl_COMPANY_INFORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_COMPANY_INFORow(ByVal row As tbl_COMPANY_INFORow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_tbl_PROPERTY = New DS_tbl_PROPERTY()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbl_COMPANY_INFODataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbl_PROPERTYDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_PROPERTYRow)
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_PROPERTY"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_ACCOUNT_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_ACCOUNT_NUMBER
            End Get
        End Property
        
    End Class
    
End Class
