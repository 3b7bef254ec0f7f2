Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_PROPERTYDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_PROPERTYRow)
        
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
            Me.columnPROPERTY_COURT = New Global.System.Data.DataColumn("PROPERTY_COURT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_COURT)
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
            Me.columnPROPERTY_ACCOUNT_NUMBER.AllowDBNull = false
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_PROPERTYRowChanged(Me, New tbl_PROPERTYRowChangeEvent(CType(e.Row,tbl_PROPERTYRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_PROPERTYRowChanging(Me, New tbl_PROPERTYRowChangeEvent(CType(e.Row,tbl_PROPERTYRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_PROPERTYRowDeleted(Me, New tbl_PROPERTYRowChangeEvent(CType(e.Row,tbl_PROPERTYRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_PROPERTYRowDeleting(Me, New tbl_PROPERTYRowChangeEvent(CType(e.Row,tbl_PROPERTYRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_PROPERTYRow(ByVal row As tbl_PROPERTYRow)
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
            attribute2.FixedValue = "tbl_PROPERTYDataTable"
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
    Partial Public Class tbl_RC_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RC_DATARow)
        
        Private columnRC_DATA_ACCT_REFERENCE As Global.System.Data.DataColumn
        
        Private columnRC_DATA_CONDITION As Global.System.Data.DataColumn
        
        Private columnRC_DATA_DEPT_RECORD As Global.System.Data.DataColumn
        
        Private columnRC_DATA_DSP_CALL As Global.System.Data.DataColumn
        
        Private columnRC_DATA_HASKEYS As Global.System.Data.DataColumn
        
        Private columnRC_DATA_ID As Global.System.Data.DataColumn
        
        Private columnRC_DATA_IMP_INVOICE As Global.System.Data.DataColumn
        
        Private columnRC_DATA_PD_CODE As Global.System.Data.DataColumn
        
        Private columnRC_DATA_REASON_CODE As Global.System.Data.DataColumn
        
        Private columnRC_DATA_STD_INVOICE As Global.System.Data.DataColumn
        
        Private columnRC_DATA_ZONE_NUMBER As Global.System.Data.DataColumn
        
        Private columnRC_DATA_COLLECTION_DATE As Global.System.Data.DataColumn
        
        Private columnRC_DATA_COLLECTION_READY As Global.System.Data.DataColumn
        
        Private columnRC_DATA_TOW_METHOD As Global.System.Data.DataColumn
        
        Private columnRC_DATA_RECEIPT_COMMENT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_RC_DATA"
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
        Public ReadOnly Property RC_DATA_ACCT_REFERENCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_ACCT_REFERENCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_CONDITIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_CONDITION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_DEPT_RECORDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_DEPT_RECORD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_DSP_CALLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_DSP_CALL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_HASKEYSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_HASKEYS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_IMP_INVOICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_IMP_INVOICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_PD_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_PD_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_REASON_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_REASON_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_STD_INVOICEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_STD_INVOICE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_ZONE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_ZONE_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_COLLECTION_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_COLLECTION_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_COLLECTION_READYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_COLLECTION_READY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_TOW_METHODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_TOW_METHOD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RC_DATA_RECEIPT_COMMENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRC_DATA_RECEIPT_COMMENT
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_RC_DATARow
            Get
                Return CType(Me.Rows(index),tbl_RC_DATARow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_RC_DATARowChanging As tbl_RC_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_RC_DATARowChanged As tbl_RC_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_RC_DATARowDeleting As tbl_RC_DATARowChangeEventHandler
        
    End Class
    
End Class
