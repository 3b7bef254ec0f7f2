'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_tbl_DEFAULT_SETTINGS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DS_tbl_DEFAULT_SETTINGS
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_DEFAULT_SETTINGS As tbl_DEFAULT_SETTINGSDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tbl_DEFAULT_SETTINGS")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DEFAULT_SETTINGSDataTable(ds.Tables("tbl_DEFAULT_SETTINGS")))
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
    Public ReadOnly Property tbl_DEFAULT_SETTINGS() As tbl_DEFAULT_SETTINGSDataTable
        Get
            Return Me.tabletbl_DEFAULT_SETTINGS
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
        Dim cln As DS_tbl_DEFAULT_SETTINGS = CType(MyBase.Clone,DS_tbl_DEFAULT_SETTINGS)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("tbl_DEFAULT_SETTINGS")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DEFAULT_SETTINGSDataTable(ds.Tables("tbl_DEFAULT_SETTINGS")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tabletbl_DEFAULT_SETTINGS = CType(MyBase.Tables("tbl_DEFAULT_SETTINGS"),tbl_DEFAULT_SETTINGSDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_DEFAULT_SETTINGS) Is Nothing) Then
                Me.tabletbl_DEFAULT_SETTINGS.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_tbl_DEFAULT_SETTINGS"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DS_tbl_DEFAULT_SETTINGS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbl_DEFAULT_SETTINGS = New tbl_DEFAULT_SETTINGSDataTable
        MyBase.Tables.Add(Me.tabletbl_DEFAULT_SETTINGS)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_DEFAULT_SETTINGS() As Boolean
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
        Dim ds As DS_tbl_DEFAULT_SETTINGS = New DS_tbl_DEFAULT_SETTINGS
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub tbl_DEFAULT_SETTINGSRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DEFAULT_SETTINGSRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tbl_DEFAULT_SETTINGSDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_DEFAULT_SETTINGSRow)
        
        Private columnDEFAULT_AUTOGEN_BYPASS_DSP As Global.System.Data.DataColumn
        
        Private columnDEFAULT_AUTOGEN_BYPASS_IMP As Global.System.Data.DataColumn
        
        Private columnDEFAULT_AUTOGEN_BYPASS_TRN As Global.System.Data.DataColumn
        
        Private columnDEFAULT_AUTOGEN_SEED_DSP As Global.System.Data.DataColumn
        
        Private columnDEFAULT_AUTOGEN_SEED_IMP As Global.System.Data.DataColumn
        
        Private columnDEFAULT_AUTOGEN_SEED_TRN As Global.System.Data.DataColumn
        
        Private columnDEFAULT_AUTOGEN_SEQ_DSP As Global.System.Data.DataColumn
        
        Private columnDEFAULT_AUTOGEN_SEQ_IMP As Global.System.Data.DataColumn
        
        Private columnDEFAULT_AUTOGEN_SEQ_TRN As Global.System.Data.DataColumn
        
        Private columnDEFAULT_COMMISSION As Global.System.Data.DataColumn
        
        Private columnDEFAULT_DSP_VIEW As Global.System.Data.DataColumn
        
        Private columnDEFAULT_DSP_VIEW_BYTRUCK As Global.System.Data.DataColumn
        
        Private columnDEFAULT_ID As Global.System.Data.DataColumn
        
        Private columnDEFAULT_MAP_USE_LOCAL As Global.System.Data.DataColumn
        
        Private columnDEFAULT_MAP_USE_MAPPOINT As Global.System.Data.DataColumn
        
        Private columnDEFAULT_SUPPRESS_ALERT As Global.System.Data.DataColumn
        
        Private columnDEFAULT_PROXY As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_DEFAULT_SETTINGS"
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
        Public ReadOnly Property DEFAULT_AUTOGEN_BYPASS_DSPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_BYPASS_DSP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_AUTOGEN_BYPASS_IMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_BYPASS_IMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_AUTOGEN_BYPASS_TRNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_BYPASS_TRN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_AUTOGEN_SEED_DSPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_SEED_DSP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_AUTOGEN_SEED_IMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_SEED_IMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_AUTOGEN_SEED_TRNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_SEED_TRN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_AUTOGEN_SEQ_DSPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_SEQ_DSP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_AUTOGEN_SEQ_IMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_SEQ_IMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_AUTOGEN_SEQ_TRNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_AUTOGEN_SEQ_TRN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_COMMISSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_COMMISSION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_DSP_VIEWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_DSP_VIEW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_DSP_VIEW_BYTRUCKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_DSP_VIEW_BYTRUCK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_MAP_USE_LOCALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_MAP_USE_LOCAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_MAP_USE_MAPPOINTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_MAP_USE_MAPPOINT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_SUPPRESS_ALERTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_SUPPRESS_ALERT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEFAULT_PROXYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEFAULT_PROXY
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_DEFAULT_SETTINGSRow
            Get
                Return CType(Me.Rows(index),tbl_DEFAULT_SETTINGSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DEFAULT_SETTINGSRowChanging As tbl_DEFAULT_SETTINGSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DEFAULT_SETTINGSRowChanged As tbl_DEFAULT_SETTINGSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DEFAULT_SETTINGSRowDeleting As tbl_DEFAULT_SETTINGSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DEFAULT_SETTINGSRowDeleted As tbl_DEFAULT_SETTINGSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_DEFAULT_SETTINGSRow(ByVal row As tbl_DEFAULT_SETTINGSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_DEFAULT_SETTINGSRow(ByVal DEFAULT_AUTOGEN_BYPASS_DSP As Boolean, ByVal DEFAULT_AUTOGEN_BYPASS_IMP As Boolean, ByVal DEFAULT_AUTOGEN_BYPASS_TRN As Boolean, ByVal DEFAULT_AUTOGEN_SEED_DSP As Integer, ByVal DEFAULT_AUTOGEN_SEED_IMP As Integer, ByVal DEFAULT_AUTOGEN_SEED_TRN As Integer, ByVal DEFAULT_AUTOGEN_SEQ_DSP As Boolean, ByVal DEFAULT_AUTOGEN_SEQ_IMP As Boolean, ByVal DEFAULT_AUTOGEN_SEQ_TRN As Boolean, ByVal DEFAULT_COMMISSION As Boolean, ByVal DEFAULT_DSP_VIEW As Integer, ByVal DEFAULT_DSP_VIEW_BYTRUCK As Boolean, ByVal DEFAULT_MAP_USE_LOCAL As Boolean, ByVal DEFAULT_MAP_USE_MAPPOINT As Boolean, ByVal DEFAULT_SUPPRESS_ALERT As Boolean, ByVal DEFAULT_PROXY As String) As tbl_DEFAULT_SETTINGSRow
            Dim rowtbl_DEFAULT_SETTINGSRow As tbl_DEFAULT_SETTINGSRow = CType(Me.NewRow,tbl_DEFAULT_SETTINGSRow)
            Dim columnValuesArray() As Object = New Object() {DEFAULT_AUTOGEN_BYPASS_DSP, DEFAULT_AUTOGEN_BYPASS_IMP, DEFAULT_AUTOGEN_BYPASS_TRN, DEFAULT_AUTOGEN_SEED_DSP, DEFAULT_AUTOGEN_SEED_IMP, DEFAULT_AUTOGEN_SEED_TRN, DEFAULT_AUTOGEN_SEQ_DSP, DEFAULT_AUTOGEN_SEQ_IMP, DEFAULT_AUTOGEN_SEQ_TRN, DEFAULT_COMMISSION, DEFAULT_DSP_VIEW, DEFAULT_DSP_VIEW_BYTRUCK, Nothing, DEFAULT_MAP_USE_LOCAL, DEFAULT_MAP_USE_MAPPOINT, DEFAULT_SUPPRESS_ALERT, DEFAULT_PROXY}
            rowtbl_DEFAULT_SETTINGSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_DEFAULT_SETTINGSRow)
            Return rowtbl_DEFAULT_SETTINGSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByDEFAULT_ID(ByVal DEFAULT_ID As Integer) As tbl_DEFAULT_SETTINGSRow
            Return CType(Me.Rows.Find(New Object() {DEFAULT_ID}),tbl_DEFAULT_SETTINGSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_DEFAULT_SETTINGSDataTable = CType(MyBase.Clone,tbl_DEFAULT_SETTINGSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_DEFAULT_SETTINGSDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDEFAULT_AUTOGEN_BYPASS_DSP = MyBase.Columns("DEFAULT_AUTOGEN_BYPASS_DSP")
            Me.columnDEFAULT_AUTOGEN_BYPASS_IMP = MyBase.Columns("DEFAULT_AUTOGEN_BYPASS_IMP")
            Me.columnDEFAULT_AUTOGEN_BYPASS_TRN = MyBase.Columns("DEFAULT_AUTOGEN_BYPASS_TRN")
            Me.columnDEFAULT_AUTOGEN_SEED_DSP = MyBase.Columns("DEFAULT_AUTOGEN_SEED_DSP")
            Me.columnDEFAULT_AUTOGEN_SEED_IMP = MyBase.Columns("DEFAULT_AUTOGEN_SEED_IMP")
            Me.columnDEFAULT_AUTOGEN_SEED_TRN = MyBase.Columns("DEFAULT_AUTOGEN_SEED_TRN")
            Me.columnDEFAULT_AUTOGEN_SEQ_DSP = MyBase.Columns("DEFAULT_AUTOGEN_SEQ_DSP")
            Me.columnDEFAULT_AUTOGEN_SEQ_IMP = MyBase.Columns("DEFAULT_AUTOGEN_SEQ_IMP")
            Me.columnDEFAULT_AUTOGEN_SEQ_TRN = MyBase.Columns("DEFAULT_AUTOGEN_SEQ_TRN")
            Me.columnDEFAULT_COMMISSION = MyBase.Columns("DEFAULT_COMMISSION")
            Me.columnDEFAULT_DSP_VIEW = MyBase.Columns("DEFAULT_DSP_VIEW")
            Me.columnDEFAULT_DSP_VIEW_BYTRUCK = MyBase.Columns("DEFAULT_DSP_VIEW_BYTRUCK")
            Me.columnDEFAULT_ID = MyBase.Columns("DEFAULT_ID")
            Me.columnDEFAULT_MAP_USE_LOCAL = MyBase.Columns("DEFAULT_MAP_USE_LOCAL")
            Me.columnDEFAULT_MAP_USE_MAPPOINT = MyBase.Columns("DEFAULT_MAP_USE_MAPPOINT")
            Me.columnDEFAULT_SUPPRESS_ALERT = MyBase.Columns("DEFAULT_SUPPRESS_ALERT")
            Me.columnDEFAULT_PROXY = MyBase.Columns("DEFAULT_PROXY")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDEFAULT_AUTOGEN_BYPASS_DSP = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_BYPASS_DSP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_BYPASS_DSP)
            Me.columnDEFAULT_AUTOGEN_BYPASS_IMP = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_BYPASS_IMP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_BYPASS_IMP)
            Me.columnDEFAULT_AUTOGEN_BYPASS_TRN = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_BYPASS_TRN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_BYPASS_TRN)
            Me.columnDEFAULT_AUTOGEN_SEED_DSP = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_SEED_DSP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_SEED_DSP)
            Me.columnDEFAULT_AUTOGEN_SEED_IMP = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_SEED_IMP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_SEED_IMP)
            Me.columnDEFAULT_AUTOGEN_SEED_TRN = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_SEED_TRN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_SEED_TRN)
            Me.columnDEFAULT_AUTOGEN_SEQ_DSP = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_SEQ_DSP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_SEQ_DSP)
            Me.columnDEFAULT_AUTOGEN_SEQ_IMP = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_SEQ_IMP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_SEQ_IMP)
            Me.columnDEFAULT_AUTOGEN_SEQ_TRN = New Global.System.Data.DataColumn("DEFAULT_AUTOGEN_SEQ_TRN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_AUTOGEN_SEQ_TRN)
            Me.columnDEFAULT_COMMISSION = New Global.System.Data.DataColumn("DEFAULT_COMMISSION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_COMMISSION)
            Me.columnDEFAULT_DSP_VIEW = New Global.System.Data.DataColumn("DEFAULT_DSP_VIEW", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_DSP_VIEW)
            Me.columnDEFAULT_DSP_VIEW_BYTRUCK = New Global.System.Data.DataColumn("DEFAULT_DSP_VIEW_BYTRUCK", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_DSP_VIEW_BYTRUCK)
            Me.columnDEFAULT_ID = New Global.System.Data.DataColumn("DEFAULT_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_ID)
            Me.columnDEFAULT_MAP_USE_LOCAL = New Global.System.Data.DataColumn("DEFAULT_MAP_USE_LOCAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_MAP_USE_LOCAL)
            Me.columnDEFAULT_MAP_USE_MAPPOINT = New Global.System.Data.DataColumn("DEFAULT_MAP_USE_MAPPOINT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_MAP_USE_MAPPOINT)
            Me.columnDEFAULT_SUPPRESS_ALERT = New Global.System.Data.DataColumn("DEFAULT_SUPPRESS_ALERT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_SUPPRESS_ALERT)
            Me.columnDEFAULT_PROXY = New Global.System.Data.DataColumn("DEFAULT_PROXY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFAULT_PROXY)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDEFAULT_ID}, true))
            Me.columnDEFAULT_ID.AutoIncrement = true
            Me.columnDEFAULT_ID.AllowDBNull = false
            Me.columnDEFAULT_ID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_DEFAULT_SETTINGSRow() As tbl_DEFAULT_SETTINGSRow
            Return CType(Me.NewRow,tbl_DEFAULT_SETTINGSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_DEFAULT_SETTINGSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_DEFAULT_SETTINGSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_DEFAULT_SETTINGSRowChanged(Me, New tbl_DEFAULT_SETTINGSRowChangeEvent(CType(e.Row,tbl_DEFAULT_SETTINGSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_DEFAULT_SETTINGSRowChanging(Me, New tbl_DEFAULT_SETTINGSRowChangeEvent(CType(e.Row,tbl_DEFAULT_SETTINGSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_DEFAULT_SETTINGSRowDeleted(Me, New tbl_DEFAULT_SETTINGSRowChangeEvent(CType(e.Row,tbl_DEFAULT_SETTINGSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_DEFAULT_SETTINGSRowDeleting(Me, New tbl_DEFAULT_SETTINGSRowChangeEvent(CType(e.Row,tbl_DEFAULT_SETTINGSRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_DEFAULT_SETTINGSRow(ByVal row As tbl_DEFAULT_SETTINGSRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DS_tbl_DEFAULT_SETTINGS = New DS_tbl_DEFAULT_SETTINGS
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
            attribute2.FixedValue = "tbl_DEFAULT_SETTINGSDataTable"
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
    Public Class tbl_DEFAULT_SETTINGSRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_DEFAULT_SETTINGS As tbl_DEFAULT_SETTINGSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_DEFAULT_SETTINGS = CType(Me.Table,tbl_DEFAULT_SETTINGSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_BYPASS_DSP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_DSPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_BYPASS_DSP' in table 'tbl_DEFAU"& _ 
                            "LT_SETTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_DSPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_BYPASS_IMP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_IMPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_BYPASS_IMP' in table 'tbl_DEFAU"& _ 
                            "LT_SETTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_IMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_BYPASS_TRN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_TRNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_BYPASS_TRN' in table 'tbl_DEFAU"& _ 
                            "LT_SETTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_TRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_SEED_DSP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_DSPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_SEED_DSP' in table 'tbl_DEFAULT_SE"& _ 
                            "TTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_DSPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_SEED_IMP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_IMPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_SEED_IMP' in table 'tbl_DEFAULT_SE"& _ 
                            "TTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_IMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_SEED_TRN() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_TRNColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_SEED_TRN' in table 'tbl_DEFAULT_SE"& _ 
                            "TTINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_TRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_SEQ_DSP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_DSPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_SEQ_DSP' in table 'tbl_DEFAULT_SET"& _ 
                            "TINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_DSPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_SEQ_IMP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_IMPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_SEQ_IMP' in table 'tbl_DEFAULT_SET"& _ 
                            "TINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_IMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_AUTOGEN_SEQ_TRN() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_TRNColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_AUTOGEN_SEQ_TRN' in table 'tbl_DEFAULT_SET"& _ 
                            "TINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_TRNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_COMMISSION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_COMMISSIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_COMMISSION' in table 'tbl_DEFAULT_SETTING"& _ 
                            "S' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_COMMISSIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_DSP_VIEW() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEWColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_DSP_VIEW' in table 'tbl_DEFAULT_SETTINGS' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_DSP_VIEW_BYTRUCK() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEW_BYTRUCKColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_DSP_VIEW_BYTRUCK' in table 'tbl_DEFAULT_SET"& _ 
                            "TINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEW_BYTRUCKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_ID() As Integer
            Get
                Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_IDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_MAP_USE_LOCAL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_LOCALColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_MAP_USE_LOCAL' in table 'tbl_DEFAULT_SETTI"& _ 
                            "NGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_LOCALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_MAP_USE_MAPPOINT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_MAPPOINTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_MAP_USE_MAPPOINT' in table 'tbl_DEFAULT_SET"& _ 
                            "TINGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_MAPPOINTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_SUPPRESS_ALERT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_SUPPRESS_ALERTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_SUPPRESS_ALERT' in table 'tbl_DEFAULT_SETTI"& _ 
                            "NGS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_SUPPRESS_ALERTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEFAULT_PROXY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_PROXYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEFAULT_PROXY' in table 'tbl_DEFAULT_SETTINGS' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_PROXYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_BYPASS_DSPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_DSPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_BYPASS_DSPNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_DSPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_BYPASS_IMPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_IMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_BYPASS_IMPNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_IMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_BYPASS_TRNNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_TRNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_BYPASS_TRNNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_BYPASS_TRNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_SEED_DSPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_DSPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_SEED_DSPNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_DSPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_SEED_IMPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_IMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_SEED_IMPNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_IMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_SEED_TRNNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_TRNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_SEED_TRNNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEED_TRNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_SEQ_DSPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_DSPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_SEQ_DSPNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_DSPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_SEQ_IMPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_IMPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_SEQ_IMPNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_IMPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_AUTOGEN_SEQ_TRNNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_TRNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_AUTOGEN_SEQ_TRNNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_AUTOGEN_SEQ_TRNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_COMMISSIONNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_COMMISSIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_COMMISSIONNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_COMMISSIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_DSP_VIEWNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_DSP_VIEWNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_DSP_VIEW_BYTRUCKNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEW_BYTRUCKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_DSP_VIEW_BYTRUCKNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_DSP_VIEW_BYTRUCKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_MAP_USE_LOCALNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_LOCALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_MAP_USE_LOCALNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_LOCALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_MAP_USE_MAPPOINTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_MAPPOINTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_MAP_USE_MAPPOINTNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_MAP_USE_MAPPOINTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_SUPPRESS_ALERTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_SUPPRESS_ALERTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_SUPPRESS_ALERTNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_SUPPRESS_ALERTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEFAULT_PROXYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_PROXYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEFAULT_PROXYNull()
            Me(Me.tabletbl_DEFAULT_SETTINGS.DEFAULT_PROXYColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_DEFAULT_SETTINGSRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_DEFAULT_SETTINGSRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As tbl_DEFAULT_SETTINGSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As tbl_DEFAULT_SETTINGSRow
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
End Class
