Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RC_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RC_DATARow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_RC_DATARowDeleted As tbl_RC_DATARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_RC_DATARow(ByVal row As tbl_RC_DATARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_RC_DATARow(ByVal RC_DATA_ACCT_REFERENCE As String, ByVal RC_DATA_CONDITION As String, ByVal RC_DATA_DEPT_RECORD As String, ByVal RC_DATA_DSP_CALL As String, ByVal RC_DATA_HASKEYS As Boolean, ByVal RC_DATA_IMP_INVOICE As String, ByVal RC_DATA_PD_CODE As String, ByVal RC_DATA_REASON_CODE As String, ByVal RC_DATA_STD_INVOICE As String, ByVal RC_DATA_ZONE_NUMBER As String, ByVal RC_DATA_COLLECTION_DATE As Date, ByVal RC_DATA_COLLECTION_READY As Boolean, ByVal RC_DATA_TOW_METHOD As String, ByVal RC_DATA_RECEIPT_COMMENT As String) As tbl_RC_DATARow
            Dim rowtbl_RC_DATARow As tbl_RC_DATARow = CType(Me.NewRow,tbl_RC_DATARow)
            Dim columnValuesArray() As Object = New Object() {RC_DATA_ACCT_REFERENCE, RC_DATA_CONDITION, RC_DATA_DEPT_RECORD, RC_DATA_DSP_CALL, RC_DATA_HASKEYS, Nothing, RC_DATA_IMP_INVOICE, RC_DATA_PD_CODE, RC_DATA_REASON_CODE, RC_DATA_STD_INVOICE, RC_DATA_ZONE_NUMBER, RC_DATA_COLLECTION_DATE, RC_DATA_COLLECTION_READY, RC_DATA_TOW_METHOD, RC_DATA_RECEIPT_COMMENT}
            rowtbl_RC_DATARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_RC_DATARow)
            Return rowtbl_RC_DATARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByRC_DATA_ID(ByVal RC_DATA_ID As Integer) As tbl_RC_DATARow
            Return CType(Me.Rows.Find(New Object() {RC_DATA_ID}),tbl_RC_DATARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RC_DATADataTable = CType(MyBase.Clone,tbl_RC_DATADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RC_DATADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRC_DATA_ACCT_REFERENCE = MyBase.Columns("RC_DATA_ACCT_REFERENCE")
            Me.columnRC_DATA_CONDITION = MyBase.Columns("RC_DATA_CONDITION")
            Me.columnRC_DATA_DEPT_RECORD = MyBase.Columns("RC_DATA_DEPT_RECORD")
            Me.columnRC_DATA_DSP_CALL = MyBase.Columns("RC_DATA_DSP_CALL")
            Me.columnRC_DATA_HASKEYS = MyBase.Columns("RC_DATA_HASKEYS")
            Me.columnRC_DATA_ID = MyBase.Columns("RC_DATA_ID")
            Me.columnRC_DATA_IMP_INVOICE = MyBase.Columns("RC_DATA_IMP_INVOICE")
            Me.columnRC_DATA_PD_CODE = MyBase.Columns("RC_DATA_PD_CODE")
            Me.columnRC_DATA_REASON_CODE = MyBase.Columns("RC_DATA_REASON_CODE")
            Me.columnRC_DATA_STD_INVOICE = MyBase.Columns("RC_DATA_STD_INVOICE")
            Me.columnRC_DATA_ZONE_NUMBER = MyBase.Columns("RC_DATA_ZONE_NUMBER")
            Me.columnRC_DATA_COLLECTION_DATE = MyBase.Columns("RC_DATA_COLLECTION_DATE")
            Me.columnRC_DATA_COLLECTION_READY = MyBase.Columns("RC_DATA_COLLECTION_READY")
            Me.columnRC_DATA_TOW_METHOD = MyBase.Columns("RC_DATA_TOW_METHOD")
            Me.columnRC_DATA_RECEIPT_COMMENT = MyBase.Columns("RC_DATA_RECEIPT_COMMENT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRC_DATA_ACCT_REFERENCE = New Global.System.Data.DataColumn("RC_DATA_ACCT_REFERENCE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_ACCT_REFERENCE)
            Me.columnRC_DATA_CONDITION = New Global.System.Data.DataColumn("RC_DATA_CONDITION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_CONDITION)
            Me.columnRC_DATA_DEPT_RECORD = New Global.System.Data.DataColumn("RC_DATA_DEPT_RECORD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_DEPT_RECORD)
            Me.columnRC_DATA_DSP_CALL = New Global.System.Data.DataColumn("RC_DATA_DSP_CALL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_DSP_CALL)
            Me.columnRC_DATA_HASKEYS = New Global.System.Data.DataColumn("RC_DATA_HASKEYS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_HASKEYS)
            Me.columnRC_DATA_ID = New Global.System.Data.DataColumn("RC_DATA_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_ID)
            Me.columnRC_DATA_IMP_INVOICE = New Global.System.Data.DataColumn("RC_DATA_IMP_INVOICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_IMP_INVOICE)
            Me.columnRC_DATA_PD_CODE = New Global.System.Data.DataColumn("RC_DATA_PD_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_PD_CODE)
            Me.columnRC_DATA_REASON_CODE = New Global.System.Data.DataColumn("RC_DATA_REASON_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_REASON_CODE)
            Me.columnRC_DATA_STD_INVOICE = New Global.System.Data.DataColumn("RC_DATA_STD_INVOICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_STD_INVOICE)
            Me.columnRC_DATA_ZONE_NUMBER = New Global.System.Data.DataColumn("RC_DATA_ZONE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_ZONE_NUMBER)
            Me.columnRC_DATA_COLLECTION_DATE = New Global.System.Data.DataColumn("RC_DATA_COLLECTION_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_COLLECTION_DATE)
            Me.columnRC_DATA_COLLECTION_READY = New Global.System.Data.DataColumn("RC_DATA_COLLECTION_READY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_COLLECTION_READY)
            Me.columnRC_DATA_TOW_METHOD = New Global.System.Data.DataColumn("RC_DATA_TOW_METHOD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_TOW_METHOD)
            Me.columnRC_DATA_RECEIPT_COMMENT = New Global.System.Data.DataColumn("RC_DATA_RECEIPT_COMMENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_RECEIPT_COMMENT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRC_DATA_ID}, true))
            Me.columnRC_DATA_ID.AutoIncrement = true
            Me.columnRC_DATA_ID.AllowDBNull = false
            Me.columnRC_DATA_ID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_RC_DATARow() As tbl_RC_DATARow
            Return CType(Me.NewRow,tbl_RC_DATARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_RC_DATARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_RC_DATARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_RC_DATARowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_RC_DATARowChanged(Me, New tbl_RC_DATARowChangeEvent(CType(e.Row,tbl_RC_DATARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_RC_DATARowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_RC_DATARowChanging(Me, New tbl_RC_DATARowChangeEvent(CType(e.Row,tbl_RC_DATARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_RC_DATARowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_RC_DATARowDeleted(Me, New tbl_RC_DATARowChangeEvent(CType(e.Row,tbl_RC_DATARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_RC_DATARowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_RC_DATARowDeleting(Me, New tbl_RC_DATARowChangeEvent(CType(e.Row,tbl_RC_DATARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_RC_DATARow(ByVal row As tbl_RC_DATARow)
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
            attribute2.FixedValue = "tbl_RC_DATADataTable"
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
    Partial Public Class tbl_VERSIONSDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_VERSIONSRow)
        
        Private columnVERSION_BUILD As Global.System.Data.DataColumn
        
        Private columnVERSION_DB As Global.System.Data.DataColumn
        
        Private columnVERSION_MAJOR As Global.System.Data.DataColumn
        
        Private columnVERSION_4_162_35 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_VERSIONS"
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
        Public ReadOnly Property VERSION_BUILDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVERSION_BUILD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VERSION_DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVERSION_DB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VERSION_MAJORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVERSION_MAJOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VERSION_4_162_35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVERSION_4_162_35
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_VERSIONSRow
            Get
                Return CType(Me.Rows(index),tbl_VERSIONSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_VERSIONSRowChanging As tbl_VERSIONSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_VERSIONSRowChanged As tbl_VERSIONSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_VERSIONSRowDeleting As tbl_VERSIONSRowChangeEventHandler
        
    End Class
    
End Class
