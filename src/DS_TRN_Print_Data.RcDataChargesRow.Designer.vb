Option Strict Off
Option Explicit On

Partial Public Class DS_TRN_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RC_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RC_DATARow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_RC_DATARowChanged As tbl_RC_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_RC_DATARowDeleting As tbl_RC_DATARowChangeEventHandler
        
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
            Me.columnRC_DATA_ID.AutoIncrement = true
            Me.columnRC_DATA_ID.AllowDBNull = false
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
            Dim ds As DS_TRN_Print_Data = New DS_TRN_Print_Data()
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qry_CHARGES_TRANSPORT_TOTALRow
        Inherits Global.System.Data.DataRow
        
        Private tableqry_CHARGES_TRANSPORT_TOTAL As qry_CHARGES_TRANSPORT_TOTALDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqry_CHARGES_TRANSPORT_TOTAL = CType(Me.Table,qry_CHARGES_TRANSPORT_TOTALDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARGE_BASE_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_BASE_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARGE_BASE_RATE' in table 'qry_CHARGES_TRANSPORT_TOTAL' is" & _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_BASE_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARGE_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARGE_DESCRIPTION' in table 'qry_CHARGES_TRANSPORT_TOTAL'" & _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARGE_ID() As Integer
            Get
                Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARGE_QTY() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_QTYColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARGE_QTY' in table 'qry_CHARGES_TRANSPORT_TOTAL' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_QTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CHARGE_TAX_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_TAX_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CHARGE_TAX_RATE' in table 'qry_CHARGES_TRANSPORT_TOTAL' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.CHARGE_TAX_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INVOICE_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.INVOICE_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INVOICE_NUMBER' in table 'qry_CHARGES_TRANSPORT_TOTAL' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.INVOICE_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL_ALL() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.TOTAL_ALLColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL_ALL' in table 'qry_CHARGES_TRANSPORT_TOTAL' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.TOTAL_ALLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL_CHARGE() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.TOTAL_CHARGEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL_CHARGE' in table 'qry_CHARGES_TRANSPORT_TOTAL' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.TOTAL_CHARGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL_TAX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.TOTAL_TAXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL_TAX' in table 'qry_CHARGES_TRANSPORT_TOTAL' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_CHARGES_TRANSPORT_TOTAL.TOTAL_TAXColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
