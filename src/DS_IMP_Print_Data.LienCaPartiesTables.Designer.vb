Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_LIEN_CADataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_LIEN_CARow)
        
        Private columnCA_ADVERTISE_DATE As Global.System.Data.DataColumn
        
        Private columnCA_COURT_ACTION_FILED As Global.System.Data.DataColumn
        
        Private columnCA_COURT_FILE_DATE As Global.System.Data.DataColumn
        
        Private columnCA_DMV_RECORD As Global.System.Data.DataColumn
        
        Private columnCA_ID As Global.System.Data.DataColumn
        
        Private columnCA_INF1126_PRINT As Global.System.Data.DataColumn
        
        Private columnCA_INF1126_RETURN As Global.System.Data.DataColumn
        
        Private columnCA_INVOICE_NUMBER As Global.System.Data.DataColumn
        
        Private columnCA_LIEN_SALE_APPROVED As Global.System.Data.DataColumn
        
        Private columnCA_LSA_DATE As Global.System.Data.DataColumn
        
        Private columnCA_LSU_CONTACTED As Global.System.Data.DataColumn
        
        Private columnCA_OPP_CLEAR_COURT As Global.System.Data.DataColumn
        
        Private columnCA_OPP_CLEAR_CVC22851 As Global.System.Data.DataColumn
        
        Private columnCA_OPP_CLEAR_DATE As Global.System.Data.DataColumn
        
        Private columnCA_OPP_CLEAR_RELEASE As Global.System.Data.DataColumn
        
        Private columnCA_OPP_REQUEST_LS As Global.System.Data.DataColumn
        
        Private columnCA_OPP_REQUEST_LS_DATE As Global.System.Data.DataColumn
        
        Private columnCA_OPPOSITION As Global.System.Data.DataColumn
        
        Private columnCA_OPPOSITION_CLEARED As Global.System.Data.DataColumn
        
        Private columnCA_OPPOSITION_DATE As Global.System.Data.DataColumn
        
        Private columnCA_REG6xx_PRINT As Global.System.Data.DataColumn
        
        Private columnCA_STOP As Global.System.Data.DataColumn
        
        Private columnCA_STOP_CLEARED As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_LIEN_CARow(ByVal CA_ADVERTISE_DATE As Date, ByVal CA_COURT_ACTION_FILED As Boolean, ByVal CA_COURT_FILE_DATE As Date, ByVal CA_DMV_RECORD As Boolean, ByVal CA_INF1126_PRINT As Date, ByVal CA_INF1126_RETURN As Date, ByVal CA_INVOICE_NUMBER As String, ByVal CA_LIEN_SALE_APPROVED As Boolean, ByVal CA_LSA_DATE As Date, ByVal CA_LSU_CONTACTED As Boolean, ByVal CA_OPP_CLEAR_COURT As Boolean, ByVal CA_OPP_CLEAR_CVC22851 As Boolean, ByVal CA_OPP_CLEAR_DATE As Date, ByVal CA_OPP_CLEAR_RELEASE As Boolean, ByVal CA_OPP_REQUEST_LS As Boolean, ByVal CA_OPP_REQUEST_LS_DATE As Date, ByVal CA_OPPOSITION As Boolean, ByVal CA_OPPOSITION_CLEARED As Boolean, ByVal CA_OPPOSITION_DATE As Date, ByVal CA_REG6xx_PRINT As Date, ByVal CA_STOP As Boolean, ByVal CA_STOP_CLEARED As Date) As tbl_LIEN_CARow
            Dim rowtbl_LIEN_CARow As tbl_LIEN_CARow = CType(Me.NewRow,tbl_LIEN_CARow)
            Dim columnValuesArray() As Object = New Object() {CA_ADVERTISE_DATE, CA_COURT_ACTION_FILED, CA_COURT_FILE_DATE, CA_DMV_RECORD, Nothing, CA_INF1126_PRINT, CA_INF1126_RETURN, CA_INVOICE_NUMBER, CA_LIEN_SALE_APPROVED, CA_LSA_DATE, CA_LSU_CONTACTED, CA_OPP_CLEAR_COURT, CA_OPP_CLEAR_CVC22851, CA_OPP_CLEAR_DATE, CA_OPP_CLEAR_RELEASE, CA_OPP_REQUEST_LS, CA_OPP_REQUEST_LS_DATE, CA_OPPOSITION, CA_OPPOSITION_CLEARED, CA_OPPOSITION_DATE, CA_REG6xx_PRINT, CA_STOP, CA_STOP_CLEARED}
            rowtbl_LIEN_CARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_LIEN_CARow)
            Return rowtbl_LIEN_CARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCA_ID(ByVal CA_ID As Integer) As tbl_LIEN_CARow
            Return CType(Me.Rows.Find(New Object() {CA_ID}),tbl_LIEN_CARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_LIEN_CADataTable = CType(MyBase.Clone,tbl_LIEN_CADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_LIEN_CADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCA_ADVERTISE_DATE = MyBase.Columns("CA_ADVERTISE_DATE")
            Me.columnCA_COURT_ACTION_FILED = MyBase.Columns("CA_COURT_ACTION_FILED")
            Me.columnCA_COURT_FILE_DATE = MyBase.Columns("CA_COURT_FILE_DATE")
            Me.columnCA_DMV_RECORD = MyBase.Columns("CA_DMV_RECORD")
            Me.columnCA_ID = MyBase.Columns("CA_ID")
            Me.columnCA_INF1126_PRINT = MyBase.Columns("CA_INF1126_PRINT")
            Me.columnCA_INF1126_RETURN = MyBase.Columns("CA_INF1126_RETURN")
            Me.columnCA_INVOICE_NUMBER = MyBase.Columns("CA_INVOICE_NUMBER")
            Me.columnCA_LIEN_SALE_APPROVED = MyBase.Columns("CA_LIEN_SALE_APPROVED")
            Me.columnCA_LSA_DATE = MyBase.Columns("CA_LSA_DATE")
            Me.columnCA_LSU_CONTACTED = MyBase.Columns("CA_LSU_CONTACTED")
            Me.columnCA_OPP_CLEAR_COURT = MyBase.Columns("CA_OPP_CLEAR_COURT")
            Me.columnCA_OPP_CLEAR_CVC22851 = MyBase.Columns("CA_OPP_CLEAR_CVC22851")
            Me.columnCA_OPP_CLEAR_DATE = MyBase.Columns("CA_OPP_CLEAR_DATE")
            Me.columnCA_OPP_CLEAR_RELEASE = MyBase.Columns("CA_OPP_CLEAR_RELEASE")
            Me.columnCA_OPP_REQUEST_LS = MyBase.Columns("CA_OPP_REQUEST_LS")
            Me.columnCA_OPP_REQUEST_LS_DATE = MyBase.Columns("CA_OPP_REQUEST_LS_DATE")
            Me.columnCA_OPPOSITION = MyBase.Columns("CA_OPPOSITION")
            Me.columnCA_OPPOSITION_CLEARED = MyBase.Columns("CA_OPPOSITION_CLEARED")
            Me.columnCA_OPPOSITION_DATE = MyBase.Columns("CA_OPPOSITION_DATE")
            Me.columnCA_REG6xx_PRINT = MyBase.Columns("CA_REG6xx_PRINT")
            Me.columnCA_STOP = MyBase.Columns("CA_STOP")
            Me.columnCA_STOP_CLEARED = MyBase.Columns("CA_STOP_CLEARED")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCA_ADVERTISE_DATE = New Global.System.Data.DataColumn("CA_ADVERTISE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_ADVERTISE_DATE)
            Me.columnCA_COURT_ACTION_FILED = New Global.System.Data.DataColumn("CA_COURT_ACTION_FILED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_COURT_ACTION_FILED)
            Me.columnCA_COURT_FILE_DATE = New Global.System.Data.DataColumn("CA_COURT_FILE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_COURT_FILE_DATE)
            Me.columnCA_DMV_RECORD = New Global.System.Data.DataColumn("CA_DMV_RECORD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_DMV_RECORD)
            Me.columnCA_ID = New Global.System.Data.DataColumn("CA_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_ID)
            Me.columnCA_INF1126_PRINT = New Global.System.Data.DataColumn("CA_INF1126_PRINT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_INF1126_PRINT)
            Me.columnCA_INF1126_RETURN = New Global.System.Data.DataColumn("CA_INF1126_RETURN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_INF1126_RETURN)
            Me.columnCA_INVOICE_NUMBER = New Global.System.Data.DataColumn("CA_INVOICE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_INVOICE_NUMBER)
            Me.columnCA_LIEN_SALE_APPROVED = New Global.System.Data.DataColumn("CA_LIEN_SALE_APPROVED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_LIEN_SALE_APPROVED)
            Me.columnCA_LSA_DATE = New Global.System.Data.DataColumn("CA_LSA_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_LSA_DATE)
            Me.columnCA_LSU_CONTACTED = New Global.System.Data.DataColumn("CA_LSU_CONTACTED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_LSU_CONTACTED)
            Me.columnCA_OPP_CLEAR_COURT = New Global.System.Data.DataColumn("CA_OPP_CLEAR_COURT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPP_CLEAR_COURT)
            Me.columnCA_OPP_CLEAR_CVC22851 = New Global.System.Data.DataColumn("CA_OPP_CLEAR_CVC22851", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPP_CLEAR_CVC22851)
            Me.columnCA_OPP_CLEAR_DATE = New Global.System.Data.DataColumn("CA_OPP_CLEAR_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPP_CLEAR_DATE)
            Me.columnCA_OPP_CLEAR_RELEASE = New Global.System.Data.DataColumn("CA_OPP_CLEAR_RELEASE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPP_CLEAR_RELEASE)
            Me.columnCA_OPP_REQUEST_LS = New Global.System.Data.DataColumn("CA_OPP_REQUEST_LS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPP_REQUEST_LS)
            Me.columnCA_OPP_REQUEST_LS_DATE = New Global.System.Data.DataColumn("CA_OPP_REQUEST_LS_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPP_REQUEST_LS_DATE)
            Me.columnCA_OPPOSITION = New Global.System.Data.DataColumn("CA_OPPOSITION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPPOSITION)
            Me.columnCA_OPPOSITION_CLEARED = New Global.System.Data.DataColumn("CA_OPPOSITION_CLEARED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPPOSITION_CLEARED)
            Me.columnCA_OPPOSITION_DATE = New Global.System.Data.DataColumn("CA_OPPOSITION_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_OPPOSITION_DATE)
            Me.columnCA_REG6xx_PRINT = New Global.System.Data.DataColumn("CA_REG6xx_PRINT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_REG6xx_PRINT)
            Me.columnCA_STOP = New Global.System.Data.DataColumn("CA_STOP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_STOP)
            Me.columnCA_STOP_CLEARED = New Global.System.Data.DataColumn("CA_STOP_CLEARED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCA_STOP_CLEARED)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCA_ID}, true))
            Me.columnCA_ID.AutoIncrement = true
            Me.columnCA_ID.AllowDBNull = false
            Me.columnCA_ID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_LIEN_CARow() As tbl_LIEN_CARow
            Return CType(Me.NewRow,tbl_LIEN_CARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_LIEN_CARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_LIEN_CARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_LIEN_CARowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_LIEN_CARowChanged(Me, New tbl_LIEN_CARowChangeEvent(CType(e.Row,tbl_LIEN_CARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_LIEN_CARowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_LIEN_CARowChanging(Me, New tbl_LIEN_CARowChangeEvent(CType(e.Row,tbl_LIEN_CARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_LIEN_CARowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_LIEN_CARowDeleted(Me, New tbl_LIEN_CARowChangeEvent(CType(e.Row,tbl_LIEN_CARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_LIEN_CARowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_LIEN_CARowDeleting(Me, New tbl_LIEN_CARowChangeEvent(CType(e.Row,tbl_LIEN_CARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_LIEN_CARow(ByVal row As tbl_LIEN_CARow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_IMP_Print_Data = New DS_IMP_Print_Data()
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
            attribute2.FixedValue = "tbl_LIEN_CADataTable"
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
    Partial Public Class tbl_INTERESTED_PARTIESDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_INTERESTED_PARTIESRow)
        
        Private columnIP_ADDRESS As Global.System.Data.DataColumn
        
        Private columnIP_CITY As Global.System.Data.DataColumn
        
        Private columnIP_ID As Global.System.Data.DataColumn
        
        Private columnIP_INVOICE_NUMBER As Global.System.Data.DataColumn
        
        Private columnIP_NAME As Global.System.Data.DataColumn
        
        Private columnIP_NOTES As Global.System.Data.DataColumn
        
        Private columnIP_PHONE As Global.System.Data.DataColumn
        
        Private columnIP_STATE As Global.System.Data.DataColumn
        
        Private columnIP_TYPE As Global.System.Data.DataColumn
        
        Private columnIP_ZIP As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_INTERESTED_PARTIES"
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
        Public ReadOnly Property IP_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_INVOICE_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_NOTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_NOTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IP_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIP_ZIP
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_INTERESTED_PARTIESRow
            Get
                Return CType(Me.Rows(index),tbl_INTERESTED_PARTIESRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_INTERESTED_PARTIESRowChanging As tbl_INTERESTED_PARTIESRowChangeEventHandler
        
    End Class
    
End Class
