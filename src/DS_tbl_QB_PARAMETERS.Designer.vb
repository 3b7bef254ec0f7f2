'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_tbl_QB_PARAMETERS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DS_tbl_QB_PARAMETERS
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_QB_PARAMETERS As tbl_QB_PARAMETERSDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tbl_QB_PARAMETERS")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_QB_PARAMETERSDataTable(ds.Tables("tbl_QB_PARAMETERS")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_QB_PARAMETERS() As tbl_QB_PARAMETERSDataTable
        Get
            Return Me.tabletbl_QB_PARAMETERS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DS_tbl_QB_PARAMETERS = CType(MyBase.Clone,DS_tbl_QB_PARAMETERS)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tbl_QB_PARAMETERS")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_QB_PARAMETERSDataTable(ds.Tables("tbl_QB_PARAMETERS")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletbl_QB_PARAMETERS = CType(MyBase.Tables("tbl_QB_PARAMETERS"),tbl_QB_PARAMETERSDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_QB_PARAMETERS) Is Nothing) Then
                Me.tabletbl_QB_PARAMETERS.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_tbl_QB_PARAMETERS"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DS_tbl_QB_PARAMETERS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbl_QB_PARAMETERS = New tbl_QB_PARAMETERSDataTable()
        MyBase.Tables.Add(Me.tabletbl_QB_PARAMETERS)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_QB_PARAMETERS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DS_tbl_QB_PARAMETERS = New DS_tbl_QB_PARAMETERS()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tbl_QB_PARAMETERSDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_QB_PARAMETERSRow)
        
        Private columnQB_DEFAULT_ACCOUNT As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_IMP_CUST As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_BASE_DESC As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_BASE_NAME As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_MILEAGE_DESC As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_MILEAGE_NAME As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_MISC_DESC As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_MISC_NAME As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_STORAGE_DESC As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_STORAGE_NAME As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_TAX_DESC As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_ITEM_TAX_NAME As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_TAX_ACCOUNT As Global.System.Data.DataColumn
        
        Private columnQB_DEFAULT_TRN_CUST As Global.System.Data.DataColumn
        
        Private columnQB_EXPORT_LOC As Global.System.Data.DataColumn
        
        Private columnQB_ID As Global.System.Data.DataColumn
        
        Private columnQB_IMPORT_LOC As Global.System.Data.DataColumn
        
        Private columnQB_INVOICE_OVERLAP As Global.System.Data.DataColumn
        
        Private columnQB_SHOW_DISCLAIMER As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_QB_PARAMETERS"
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
        Public ReadOnly Property QB_DEFAULT_ACCOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ACCOUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_IMP_CUSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_IMP_CUST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_BASE_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_BASE_DESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_BASE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_BASE_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_MILEAGE_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_MILEAGE_DESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_MILEAGE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_MILEAGE_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_MISC_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_MISC_DESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_MISC_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_MISC_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_STORAGE_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_STORAGE_DESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_STORAGE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_STORAGE_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_TAX_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_TAX_DESC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_ITEM_TAX_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_ITEM_TAX_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_TAX_ACCOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_TAX_ACCOUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_DEFAULT_TRN_CUSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_DEFAULT_TRN_CUST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_EXPORT_LOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_EXPORT_LOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_IMPORT_LOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_IMPORT_LOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_INVOICE_OVERLAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_INVOICE_OVERLAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QB_SHOW_DISCLAIMERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQB_SHOW_DISCLAIMER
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_QB_PARAMETERSRow
            Get
                Return CType(Me.Rows(index),tbl_QB_PARAMETERSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_QB_PARAMETERSRowChanging As tbl_QB_PARAMETERSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_QB_PARAMETERSRowChanged As tbl_QB_PARAMETERSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_QB_PARAMETERSRowDeleting As tbl_QB_PARAMETERSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_QB_PARAMETERSRowDeleted As tbl_QB_PARAMETERSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_QB_PARAMETERSRow(ByVal row As tbl_QB_PARAMETERSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_QB_PARAMETERSRow( _
                    ByVal QB_DEFAULT_ACCOUNT As String,  _
                    ByVal QB_DEFAULT_IMP_CUST As String,  _
                    ByVal QB_DEFAULT_ITEM_BASE_DESC As String,  _
                    ByVal QB_DEFAULT_ITEM_BASE_NAME As String,  _
                    ByVal QB_DEFAULT_ITEM_MILEAGE_DESC As String,  _
                    ByVal QB_DEFAULT_ITEM_MILEAGE_NAME As String,  _
                    ByVal QB_DEFAULT_ITEM_MISC_DESC As String,  _
                    ByVal QB_DEFAULT_ITEM_MISC_NAME As String,  _
                    ByVal QB_DEFAULT_ITEM_STORAGE_DESC As String,  _
                    ByVal QB_DEFAULT_ITEM_STORAGE_NAME As String,  _
                    ByVal QB_DEFAULT_ITEM_TAX_DESC As String,  _
                    ByVal QB_DEFAULT_ITEM_TAX_NAME As String,  _
                    ByVal QB_DEFAULT_TAX_ACCOUNT As String,  _
                    ByVal QB_DEFAULT_TRN_CUST As String,  _
                    ByVal QB_EXPORT_LOC As String,  _
                    ByVal QB_IMPORT_LOC As String,  _
                    ByVal QB_INVOICE_OVERLAP As Boolean,  _
                    ByVal QB_SHOW_DISCLAIMER As Boolean) As tbl_QB_PARAMETERSRow
            Dim rowtbl_QB_PARAMETERSRow As tbl_QB_PARAMETERSRow = CType(Me.NewRow,tbl_QB_PARAMETERSRow)
            Dim columnValuesArray() As Object = New Object() {QB_DEFAULT_ACCOUNT, QB_DEFAULT_IMP_CUST, QB_DEFAULT_ITEM_BASE_DESC, QB_DEFAULT_ITEM_BASE_NAME, QB_DEFAULT_ITEM_MILEAGE_DESC, QB_DEFAULT_ITEM_MILEAGE_NAME, QB_DEFAULT_ITEM_MISC_DESC, QB_DEFAULT_ITEM_MISC_NAME, QB_DEFAULT_ITEM_STORAGE_DESC, QB_DEFAULT_ITEM_STORAGE_NAME, QB_DEFAULT_ITEM_TAX_DESC, QB_DEFAULT_ITEM_TAX_NAME, QB_DEFAULT_TAX_ACCOUNT, QB_DEFAULT_TRN_CUST, QB_EXPORT_LOC, Nothing, QB_IMPORT_LOC, QB_INVOICE_OVERLAP, QB_SHOW_DISCLAIMER}
            rowtbl_QB_PARAMETERSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_QB_PARAMETERSRow)
            Return rowtbl_QB_PARAMETERSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByQB_ID(ByVal QB_ID As Integer) As tbl_QB_PARAMETERSRow
            Return CType(Me.Rows.Find(New Object() {QB_ID}),tbl_QB_PARAMETERSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_QB_PARAMETERSDataTable = CType(MyBase.Clone,tbl_QB_PARAMETERSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_QB_PARAMETERSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnQB_DEFAULT_ACCOUNT = MyBase.Columns("QB_DEFAULT_ACCOUNT")
            Me.columnQB_DEFAULT_IMP_CUST = MyBase.Columns("QB_DEFAULT_IMP_CUST")
            Me.columnQB_DEFAULT_ITEM_BASE_DESC = MyBase.Columns("QB_DEFAULT_ITEM_BASE_DESC")
            Me.columnQB_DEFAULT_ITEM_BASE_NAME = MyBase.Columns("QB_DEFAULT_ITEM_BASE_NAME")
            Me.columnQB_DEFAULT_ITEM_MILEAGE_DESC = MyBase.Columns("QB_DEFAULT_ITEM_MILEAGE_DESC")
            Me.columnQB_DEFAULT_ITEM_MILEAGE_NAME = MyBase.Columns("QB_DEFAULT_ITEM_MILEAGE_NAME")
            Me.columnQB_DEFAULT_ITEM_MISC_DESC = MyBase.Columns("QB_DEFAULT_ITEM_MISC_DESC")
            Me.columnQB_DEFAULT_ITEM_MISC_NAME = MyBase.Columns("QB_DEFAULT_ITEM_MISC_NAME")
            Me.columnQB_DEFAULT_ITEM_STORAGE_DESC = MyBase.Columns("QB_DEFAULT_ITEM_STORAGE_DESC")
            Me.columnQB_DEFAULT_ITEM_STORAGE_NAME = MyBase.Columns("QB_DEFAULT_ITEM_STORAGE_NAME")
            Me.columnQB_DEFAULT_ITEM_TAX_DESC = MyBase.Columns("QB_DEFAULT_ITEM_TAX_DESC")
            Me.columnQB_DEFAULT_ITEM_TAX_NAME = MyBase.Columns("QB_DEFAULT_ITEM_TAX_NAME")
            Me.columnQB_DEFAULT_TAX_ACCOUNT = MyBase.Columns("QB_DEFAULT_TAX_ACCOUNT")
            Me.columnQB_DEFAULT_TRN_CUST = MyBase.Columns("QB_DEFAULT_TRN_CUST")
            Me.columnQB_EXPORT_LOC = MyBase.Columns("QB_EXPORT_LOC")
            Me.columnQB_ID = MyBase.Columns("QB_ID")
            Me.columnQB_IMPORT_LOC = MyBase.Columns("QB_IMPORT_LOC")
            Me.columnQB_INVOICE_OVERLAP = MyBase.Columns("QB_INVOICE_OVERLAP")
            Me.columnQB_SHOW_DISCLAIMER = MyBase.Columns("QB_SHOW_DISCLAIMER")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnQB_DEFAULT_ACCOUNT = New Global.System.Data.DataColumn("QB_DEFAULT_ACCOUNT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ACCOUNT)
            Me.columnQB_DEFAULT_IMP_CUST = New Global.System.Data.DataColumn("QB_DEFAULT_IMP_CUST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_IMP_CUST)
            Me.columnQB_DEFAULT_ITEM_BASE_DESC = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_BASE_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_BASE_DESC)
            Me.columnQB_DEFAULT_ITEM_BASE_NAME = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_BASE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_BASE_NAME)
            Me.columnQB_DEFAULT_ITEM_MILEAGE_DESC = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_MILEAGE_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_MILEAGE_DESC)
            Me.columnQB_DEFAULT_ITEM_MILEAGE_NAME = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_MILEAGE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_MILEAGE_NAME)
            Me.columnQB_DEFAULT_ITEM_MISC_DESC = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_MISC_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_MISC_DESC)
            Me.columnQB_DEFAULT_ITEM_MISC_NAME = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_MISC_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_MISC_NAME)
            Me.columnQB_DEFAULT_ITEM_STORAGE_DESC = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_STORAGE_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_STORAGE_DESC)
            Me.columnQB_DEFAULT_ITEM_STORAGE_NAME = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_STORAGE_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_STORAGE_NAME)
            Me.columnQB_DEFAULT_ITEM_TAX_DESC = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_TAX_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_TAX_DESC)
            Me.columnQB_DEFAULT_ITEM_TAX_NAME = New Global.System.Data.DataColumn("QB_DEFAULT_ITEM_TAX_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_ITEM_TAX_NAME)
            Me.columnQB_DEFAULT_TAX_ACCOUNT = New Global.System.Data.DataColumn("QB_DEFAULT_TAX_ACCOUNT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_TAX_ACCOUNT)
            Me.columnQB_DEFAULT_TRN_CUST = New Global.System.Data.DataColumn("QB_DEFAULT_TRN_CUST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_DEFAULT_TRN_CUST)
            Me.columnQB_EXPORT_LOC = New Global.System.Data.DataColumn("QB_EXPORT_LOC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_EXPORT_LOC)
            Me.columnQB_ID = New Global.System.Data.DataColumn("QB_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_ID)
            Me.columnQB_IMPORT_LOC = New Global.System.Data.DataColumn("QB_IMPORT_LOC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_IMPORT_LOC)
            Me.columnQB_INVOICE_OVERLAP = New Global.System.Data.DataColumn("QB_INVOICE_OVERLAP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_INVOICE_OVERLAP)
            Me.columnQB_SHOW_DISCLAIMER = New Global.System.Data.DataColumn("QB_SHOW_DISCLAIMER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQB_SHOW_DISCLAIMER)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnQB_ID}, true))
            Me.columnQB_ID.AutoIncrement = true
            Me.columnQB_ID.AllowDBNull = false
            Me.columnQB_ID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_QB_PARAMETERSRow() As tbl_QB_PARAMETERSRow
            Return CType(Me.NewRow,tbl_QB_PARAMETERSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_QB_PARAMETERSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_QB_PARAMETERSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_QB_PARAMETERSRowChanged(Me, New tbl_QB_PARAMETERSRowChangeEvent(CType(e.Row,tbl_QB_PARAMETERSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_QB_PARAMETERSRowChanging(Me, New tbl_QB_PARAMETERSRowChangeEvent(CType(e.Row,tbl_QB_PARAMETERSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_QB_PARAMETERSRowDeleted(Me, New tbl_QB_PARAMETERSRowChangeEvent(CType(e.Row,tbl_QB_PARAMETERSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_QB_PARAMETERSRowDeleting(Me, New tbl_QB_PARAMETERSRowChangeEvent(CType(e.Row,tbl_QB_PARAMETERSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_QB_PARAMETERSRow(ByVal row As tbl_QB_PARAMETERSRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_tbl_QB_PARAMETERS = New DS_tbl_QB_PARAMETERS()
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
            attribute2.FixedValue = "tbl_QB_PARAMETERSDataTable"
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
    Public Class tbl_QB_PARAMETERSRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_QB_PARAMETERS As tbl_QB_PARAMETERSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_QB_PARAMETERS = CType(Me.Table,tbl_QB_PARAMETERSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ACCOUNT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ACCOUNTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ACCOUNT' in table 'tbl_QB_PARAMETERS' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ACCOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_IMP_CUST() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_IMP_CUSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_IMP_CUST' in table 'tbl_QB_PARAMETERS' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_IMP_CUSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_BASE_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_BASE_DESC' in table 'tbl_QB_PARAMETERS' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_BASE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_BASE_NAME' in table 'tbl_QB_PARAMETERS' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_MILEAGE_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_MILEAGE_DESC' in table 'tbl_QB_PARAMETERS"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_MILEAGE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_MILEAGE_NAME' in table 'tbl_QB_PARAMETERS"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_MISC_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_MISC_DESC' in table 'tbl_QB_PARAMETERS' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_MISC_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_MISC_NAME' in table 'tbl_QB_PARAMETERS' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_STORAGE_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_STORAGE_DESC' in table 'tbl_QB_PARAMETERS'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_STORAGE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_STORAGE_NAME' in table 'tbl_QB_PARAMETERS'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_TAX_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_TAX_DESC' in table 'tbl_QB_PARAMETERS' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_ITEM_TAX_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_ITEM_TAX_NAME' in table 'tbl_QB_PARAMETERS' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_TAX_ACCOUNT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_TAX_ACCOUNTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_TAX_ACCOUNT' in table 'tbl_QB_PARAMETERS' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_TAX_ACCOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_DEFAULT_TRN_CUST() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_TRN_CUSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_DEFAULT_TRN_CUST' in table 'tbl_QB_PARAMETERS' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_TRN_CUSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_EXPORT_LOC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_EXPORT_LOCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_EXPORT_LOC' in table 'tbl_QB_PARAMETERS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_EXPORT_LOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_ID() As Integer
            Get
                Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_IDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_IMPORT_LOC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_IMPORT_LOCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_IMPORT_LOC' in table 'tbl_QB_PARAMETERS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_IMPORT_LOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_INVOICE_OVERLAP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_INVOICE_OVERLAPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_INVOICE_OVERLAP' in table 'tbl_QB_PARAMETERS' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_INVOICE_OVERLAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QB_SHOW_DISCLAIMER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_QB_PARAMETERS.QB_SHOW_DISCLAIMERColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QB_SHOW_DISCLAIMER' in table 'tbl_QB_PARAMETERS' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_QB_PARAMETERS.QB_SHOW_DISCLAIMERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ACCOUNTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ACCOUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ACCOUNTNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ACCOUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_IMP_CUSTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_IMP_CUSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_IMP_CUSTNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_IMP_CUSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_BASE_DESCNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_BASE_DESCNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_DESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_BASE_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_BASE_NAMENull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_BASE_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_MILEAGE_DESCNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_MILEAGE_DESCNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_DESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_MILEAGE_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_MILEAGE_NAMENull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MILEAGE_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_MISC_DESCNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_MISC_DESCNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_DESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_MISC_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_MISC_NAMENull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_MISC_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_STORAGE_DESCNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_STORAGE_DESCNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_DESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_STORAGE_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_STORAGE_NAMENull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_STORAGE_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_TAX_DESCNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_TAX_DESCNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_DESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_ITEM_TAX_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_ITEM_TAX_NAMENull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_ITEM_TAX_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_TAX_ACCOUNTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_TAX_ACCOUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_TAX_ACCOUNTNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_TAX_ACCOUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_DEFAULT_TRN_CUSTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_TRN_CUSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_DEFAULT_TRN_CUSTNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_DEFAULT_TRN_CUSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_EXPORT_LOCNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_EXPORT_LOCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_EXPORT_LOCNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_EXPORT_LOCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_IMPORT_LOCNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_IMPORT_LOCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_IMPORT_LOCNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_IMPORT_LOCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_INVOICE_OVERLAPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_INVOICE_OVERLAPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_INVOICE_OVERLAPNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_INVOICE_OVERLAPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQB_SHOW_DISCLAIMERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_QB_PARAMETERS.QB_SHOW_DISCLAIMERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQB_SHOW_DISCLAIMERNull()
            Me(Me.tabletbl_QB_PARAMETERS.QB_SHOW_DISCLAIMERColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_QB_PARAMETERSRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_QB_PARAMETERSRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As tbl_QB_PARAMETERSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As tbl_QB_PARAMETERSRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub tbl_QB_PARAMETERSRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_QB_PARAMETERSRowChangeEvent)
End Class
