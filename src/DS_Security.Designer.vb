Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_Security"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DS_Security
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_SECURITY As tbl_SECURITYDataTable
    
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
            If (Not (ds.Tables("tbl_SECURITY")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_SECURITYDataTable(ds.Tables("tbl_SECURITY")))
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
    Public ReadOnly Property tbl_SECURITY() As tbl_SECURITYDataTable
        Get
            Return Me.tabletbl_SECURITY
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
        Dim cln As DS_Security = CType(MyBase.Clone,DS_Security)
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
            If (Not (ds.Tables("tbl_SECURITY")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_SECURITYDataTable(ds.Tables("tbl_SECURITY")))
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
        Me.tabletbl_SECURITY = CType(MyBase.Tables("tbl_SECURITY"),tbl_SECURITYDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_SECURITY) Is Nothing) Then
                Me.tabletbl_SECURITY.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_Security"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DS_Security.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbl_SECURITY = New tbl_SECURITYDataTable()
        MyBase.Tables.Add(Me.tabletbl_SECURITY)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_SECURITY() As Boolean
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
        Dim ds As DS_Security = New DS_Security()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub tbl_SECURITYRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_SECURITYRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbl_SECURITYDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_SECURITYRow)
        
        Private columnSECURITY_ACTIVATE As Global.System.Data.DataColumn
        
        Private columnSECURITY_ALIAS As Global.System.Data.DataColumn
        
        Private columnSECURITY_CONFIGURATION_ADD As Global.System.Data.DataColumn
        
        Private columnSECURITY_CONFIGURATION_DELETE As Global.System.Data.DataColumn
        
        Private columnSECURITY_CONFIGURATION_EDIT As Global.System.Data.DataColumn
        
        Private columnSECURITY_DISPATCH_ADD As Global.System.Data.DataColumn
        
        Private columnSECURITY_DISPATCH_DELETE As Global.System.Data.DataColumn
        
        Private columnSECURITY_DISPATCH_EDIT As Global.System.Data.DataColumn
        
        Private columnSECURITY_FINANCIAL As Global.System.Data.DataColumn
        
        Private columnSECURITY_FIRST As Global.System.Data.DataColumn
        
        Private columnSECURITY_IMPOUND_ADD As Global.System.Data.DataColumn
        
        Private columnSECURITY_IMPOUND_DELETE As Global.System.Data.DataColumn
        
        Private columnSECURITY_IMPOUND_EDIT As Global.System.Data.DataColumn
        
        Private columnSECURITY_LAST As Global.System.Data.DataColumn
        
        Private columnSECURITY_PASSWORD As Global.System.Data.DataColumn
        
        Private columnSECURITY_PRINT As Global.System.Data.DataColumn
        
        Private columnSECURITY_SECURITY As Global.System.Data.DataColumn
        
        Private columnSECURITY_TRANSPORT_ADD As Global.System.Data.DataColumn
        
        Private columnSECURITY_TRANSPORT_DELETE As Global.System.Data.DataColumn
        
        Private columnSECURITY_TRANSPORT_EDIT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_SECURITY"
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
        Public ReadOnly Property SECURITY_ACTIVATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_ACTIVATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_ALIASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_ALIAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_CONFIGURATION_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_CONFIGURATION_ADD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_CONFIGURATION_DELETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_CONFIGURATION_DELETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_CONFIGURATION_EDITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_CONFIGURATION_EDIT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_DISPATCH_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_DISPATCH_ADD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_DISPATCH_DELETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_DISPATCH_DELETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_DISPATCH_EDITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_DISPATCH_EDIT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_FINANCIALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_FINANCIAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_FIRSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_FIRST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_IMPOUND_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_IMPOUND_ADD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_IMPOUND_DELETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_IMPOUND_DELETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_IMPOUND_EDITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_IMPOUND_EDIT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_LASTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_LAST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_PASSWORDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_PASSWORD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_PRINTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_PRINT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_SECURITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_SECURITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_TRANSPORT_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_TRANSPORT_ADD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_TRANSPORT_DELETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_TRANSPORT_DELETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SECURITY_TRANSPORT_EDITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECURITY_TRANSPORT_EDIT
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_SECURITYRow
            Get
                Return CType(Me.Rows(index),tbl_SECURITYRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_SECURITYRowChanging As tbl_SECURITYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_SECURITYRowChanged As tbl_SECURITYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_SECURITYRowDeleting As tbl_SECURITYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_SECURITYRowDeleted As tbl_SECURITYRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_SECURITYRow(ByVal row As tbl_SECURITYRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_SECURITYRow( _
                    ByVal SECURITY_ACTIVATE As Boolean,  _
                    ByVal SECURITY_ALIAS As String,  _
                    ByVal SECURITY_CONFIGURATION_ADD As Boolean,  _
                    ByVal SECURITY_CONFIGURATION_DELETE As Boolean,  _
                    ByVal SECURITY_CONFIGURATION_EDIT As Boolean,  _
                    ByVal SECURITY_DISPATCH_ADD As Boolean,  _
                    ByVal SECURITY_DISPATCH_DELETE As Boolean,  _
                    ByVal SECURITY_DISPATCH_EDIT As Boolean,  _
                    ByVal SECURITY_FINANCIAL As Boolean,  _
                    ByVal SECURITY_FIRST As String,  _
                    ByVal SECURITY_IMPOUND_ADD As Boolean,  _
                    ByVal SECURITY_IMPOUND_DELETE As Boolean,  _
                    ByVal SECURITY_IMPOUND_EDIT As Boolean,  _
                    ByVal SECURITY_LAST As String,  _
                    ByVal SECURITY_PASSWORD As String,  _
                    ByVal SECURITY_PRINT As Boolean,  _
                    ByVal SECURITY_SECURITY As Boolean,  _
                    ByVal SECURITY_TRANSPORT_ADD As Boolean,  _
                    ByVal SECURITY_TRANSPORT_DELETE As Boolean,  _
                    ByVal SECURITY_TRANSPORT_EDIT As Boolean) As tbl_SECURITYRow
            Dim rowtbl_SECURITYRow As tbl_SECURITYRow = CType(Me.NewRow,tbl_SECURITYRow)
            Dim columnValuesArray() As Object = New Object() {SECURITY_ACTIVATE, SECURITY_ALIAS, SECURITY_CONFIGURATION_ADD, SECURITY_CONFIGURATION_DELETE, SECURITY_CONFIGURATION_EDIT, SECURITY_DISPATCH_ADD, SECURITY_DISPATCH_DELETE, SECURITY_DISPATCH_EDIT, SECURITY_FINANCIAL, SECURITY_FIRST, SECURITY_IMPOUND_ADD, SECURITY_IMPOUND_DELETE, SECURITY_IMPOUND_EDIT, SECURITY_LAST, SECURITY_PASSWORD, SECURITY_PRINT, SECURITY_SECURITY, SECURITY_TRANSPORT_ADD, SECURITY_TRANSPORT_DELETE, SECURITY_TRANSPORT_EDIT}
            rowtbl_SECURITYRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_SECURITYRow)
            Return rowtbl_SECURITYRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBySECURITY_ALIAS(ByVal SECURITY_ALIAS As String) As tbl_SECURITYRow
            Return CType(Me.Rows.Find(New Object() {SECURITY_ALIAS}),tbl_SECURITYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_SECURITYDataTable = CType(MyBase.Clone,tbl_SECURITYDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_SECURITYDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSECURITY_ACTIVATE = MyBase.Columns("SECURITY_ACTIVATE")
            Me.columnSECURITY_ALIAS = MyBase.Columns("SECURITY_ALIAS")
            Me.columnSECURITY_CONFIGURATION_ADD = MyBase.Columns("SECURITY_CONFIGURATION_ADD")
            Me.columnSECURITY_CONFIGURATION_DELETE = MyBase.Columns("SECURITY_CONFIGURATION_DELETE")
            Me.columnSECURITY_CONFIGURATION_EDIT = MyBase.Columns("SECURITY_CONFIGURATION_EDIT")
            Me.columnSECURITY_DISPATCH_ADD = MyBase.Columns("SECURITY_DISPATCH_ADD")
            Me.columnSECURITY_DISPATCH_DELETE = MyBase.Columns("SECURITY_DISPATCH_DELETE")
            Me.columnSECURITY_DISPATCH_EDIT = MyBase.Columns("SECURITY_DISPATCH_EDIT")
            Me.columnSECURITY_FINANCIAL = MyBase.Columns("SECURITY_FINANCIAL")
            Me.columnSECURITY_FIRST = MyBase.Columns("SECURITY_FIRST")
            Me.columnSECURITY_IMPOUND_ADD = MyBase.Columns("SECURITY_IMPOUND_ADD")
            Me.columnSECURITY_IMPOUND_DELETE = MyBase.Columns("SECURITY_IMPOUND_DELETE")
            Me.columnSECURITY_IMPOUND_EDIT = MyBase.Columns("SECURITY_IMPOUND_EDIT")
            Me.columnSECURITY_LAST = MyBase.Columns("SECURITY_LAST")
            Me.columnSECURITY_PASSWORD = MyBase.Columns("SECURITY_PASSWORD")
            Me.columnSECURITY_PRINT = MyBase.Columns("SECURITY_PRINT")
            Me.columnSECURITY_SECURITY = MyBase.Columns("SECURITY_SECURITY")
            Me.columnSECURITY_TRANSPORT_ADD = MyBase.Columns("SECURITY_TRANSPORT_ADD")
            Me.columnSECURITY_TRANSPORT_DELETE = MyBase.Columns("SECURITY_TRANSPORT_DELETE")
            Me.columnSECURITY_TRANSPORT_EDIT = MyBase.Columns("SECURITY_TRANSPORT_EDIT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSECURITY_ACTIVATE = New Global.System.Data.DataColumn("SECURITY_ACTIVATE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_ACTIVATE)
            Me.columnSECURITY_ALIAS = New Global.System.Data.DataColumn("SECURITY_ALIAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_ALIAS)
            Me.columnSECURITY_CONFIGURATION_ADD = New Global.System.Data.DataColumn("SECURITY_CONFIGURATION_ADD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_CONFIGURATION_ADD)
            Me.columnSECURITY_CONFIGURATION_DELETE = New Global.System.Data.DataColumn("SECURITY_CONFIGURATION_DELETE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_CONFIGURATION_DELETE)
            Me.columnSECURITY_CONFIGURATION_EDIT = New Global.System.Data.DataColumn("SECURITY_CONFIGURATION_EDIT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_CONFIGURATION_EDIT)
            Me.columnSECURITY_DISPATCH_ADD = New Global.System.Data.DataColumn("SECURITY_DISPATCH_ADD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_DISPATCH_ADD)
            Me.columnSECURITY_DISPATCH_DELETE = New Global.System.Data.DataColumn("SECURITY_DISPATCH_DELETE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_DISPATCH_DELETE)
            Me.columnSECURITY_DISPATCH_EDIT = New Global.System.Data.DataColumn("SECURITY_DISPATCH_EDIT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_DISPATCH_EDIT)
            Me.columnSECURITY_FINANCIAL = New Global.System.Data.DataColumn("SECURITY_FINANCIAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_FINANCIAL)
            Me.columnSECURITY_FIRST = New Global.System.Data.DataColumn("SECURITY_FIRST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_FIRST)
            Me.columnSECURITY_IMPOUND_ADD = New Global.System.Data.DataColumn("SECURITY_IMPOUND_ADD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_IMPOUND_ADD)
            Me.columnSECURITY_IMPOUND_DELETE = New Global.System.Data.DataColumn("SECURITY_IMPOUND_DELETE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_IMPOUND_DELETE)
            Me.columnSECURITY_IMPOUND_EDIT = New Global.System.Data.DataColumn("SECURITY_IMPOUND_EDIT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_IMPOUND_EDIT)
            Me.columnSECURITY_LAST = New Global.System.Data.DataColumn("SECURITY_LAST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_LAST)
            Me.columnSECURITY_PASSWORD = New Global.System.Data.DataColumn("SECURITY_PASSWORD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_PASSWORD)
            Me.columnSECURITY_PRINT = New Global.System.Data.DataColumn("SECURITY_PRINT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_PRINT)
            Me.columnSECURITY_SECURITY = New Global.System.Data.DataColumn("SECURITY_SECURITY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_SECURITY)
            Me.columnSECURITY_TRANSPORT_ADD = New Global.System.Data.DataColumn("SECURITY_TRANSPORT_ADD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_TRANSPORT_ADD)
            Me.columnSECURITY_TRANSPORT_DELETE = New Global.System.Data.DataColumn("SECURITY_TRANSPORT_DELETE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_TRANSPORT_DELETE)
            Me.columnSECURITY_TRANSPORT_EDIT = New Global.System.Data.DataColumn("SECURITY_TRANSPORT_EDIT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECURITY_TRANSPORT_EDIT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSECURITY_ALIAS}, true))
            Me.columnSECURITY_ALIAS.AllowDBNull = false
            Me.columnSECURITY_ALIAS.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_SECURITYRow() As tbl_SECURITYRow
            Return CType(Me.NewRow,tbl_SECURITYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_SECURITYRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_SECURITYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_SECURITYRowChanged(Me, New tbl_SECURITYRowChangeEvent(CType(e.Row,tbl_SECURITYRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_SECURITYRowChanging(Me, New tbl_SECURITYRowChangeEvent(CType(e.Row,tbl_SECURITYRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_SECURITYRowDeleted(Me, New tbl_SECURITYRowChangeEvent(CType(e.Row,tbl_SECURITYRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_SECURITYRowDeleting(Me, New tbl_SECURITYRowChangeEvent(CType(e.Row,tbl_SECURITYRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_SECURITYRow(ByVal row As tbl_SECURITYRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_Security = New DS_Security()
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
            attribute2.FixedValue = "tbl_SECURITYDataTable"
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
    Partial Public Class tbl_SECURITYRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_SECURITY As tbl_SECURITYDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_SECURITY = CType(Me.Table,tbl_SECURITYDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_ACTIVATE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_ACTIVATEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_ACTIVATE' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_ACTIVATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_ALIAS() As String
            Get
                Return CType(Me(Me.tabletbl_SECURITY.SECURITY_ALIASColumn),String)
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_ALIASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_CONFIGURATION_ADD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_ADDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_CONFIGURATION_ADD' in table 'tbl_SECURITY' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_CONFIGURATION_DELETE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_DELETEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_CONFIGURATION_DELETE' in table 'tbl_SECURITY' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_DELETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_CONFIGURATION_EDIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_EDITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_CONFIGURATION_EDIT' in table 'tbl_SECURITY' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_EDITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_DISPATCH_ADD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_ADDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_DISPATCH_ADD' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_DISPATCH_DELETE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_DELETEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_DISPATCH_DELETE' in table 'tbl_SECURITY' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_DELETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_DISPATCH_EDIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_EDITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_DISPATCH_EDIT' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_EDITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_FINANCIAL() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_FINANCIALColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_FINANCIAL' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_FINANCIALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_FIRST() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_FIRSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_FIRST' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_FIRSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_IMPOUND_ADD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_ADDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_IMPOUND_ADD' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_IMPOUND_DELETE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_DELETEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_IMPOUND_DELETE' in table 'tbl_SECURITY' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_DELETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_IMPOUND_EDIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_EDITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_IMPOUND_EDIT' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_EDITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_LAST() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_LASTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_LAST' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_LASTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_PASSWORD() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_PASSWORDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_PASSWORD' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_PASSWORDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_PRINT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_PRINTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_PRINT' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_PRINTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_SECURITY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_SECURITYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_SECURITY' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_SECURITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_TRANSPORT_ADD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_ADDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_TRANSPORT_ADD' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_TRANSPORT_DELETE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_DELETEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_TRANSPORT_DELETE' in table 'tbl_SECURITY' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_DELETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SECURITY_TRANSPORT_EDIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_EDITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SECURITY_TRANSPORT_EDIT' in table 'tbl_SECURITY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_EDITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_ACTIVATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_ACTIVATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_ACTIVATENull()
            Me(Me.tabletbl_SECURITY.SECURITY_ACTIVATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_CONFIGURATION_ADDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_ADDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_CONFIGURATION_ADDNull()
            Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_ADDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_CONFIGURATION_DELETENull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_DELETEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_CONFIGURATION_DELETENull()
            Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_DELETEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_CONFIGURATION_EDITNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_EDITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_CONFIGURATION_EDITNull()
            Me(Me.tabletbl_SECURITY.SECURITY_CONFIGURATION_EDITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_DISPATCH_ADDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_DISPATCH_ADDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_DISPATCH_ADDNull()
            Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_ADDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_DISPATCH_DELETENull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_DISPATCH_DELETEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_DISPATCH_DELETENull()
            Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_DELETEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_DISPATCH_EDITNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_DISPATCH_EDITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_DISPATCH_EDITNull()
            Me(Me.tabletbl_SECURITY.SECURITY_DISPATCH_EDITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_FINANCIALNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_FINANCIALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_FINANCIALNull()
            Me(Me.tabletbl_SECURITY.SECURITY_FINANCIALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_FIRSTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_FIRSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_FIRSTNull()
            Me(Me.tabletbl_SECURITY.SECURITY_FIRSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_IMPOUND_ADDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_IMPOUND_ADDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_IMPOUND_ADDNull()
            Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_ADDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_IMPOUND_DELETENull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_IMPOUND_DELETEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_IMPOUND_DELETENull()
            Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_DELETEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_IMPOUND_EDITNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_IMPOUND_EDITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_IMPOUND_EDITNull()
            Me(Me.tabletbl_SECURITY.SECURITY_IMPOUND_EDITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_LASTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_LASTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_LASTNull()
            Me(Me.tabletbl_SECURITY.SECURITY_LASTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_PASSWORDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_PASSWORDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_PASSWORDNull()
            Me(Me.tabletbl_SECURITY.SECURITY_PASSWORDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_PRINTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_PRINTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_PRINTNull()
            Me(Me.tabletbl_SECURITY.SECURITY_PRINTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_SECURITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_SECURITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_SECURITYNull()
            Me(Me.tabletbl_SECURITY.SECURITY_SECURITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_TRANSPORT_ADDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_ADDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_TRANSPORT_ADDNull()
            Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_ADDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_TRANSPORT_DELETENull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_DELETEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_TRANSPORT_DELETENull()
            Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_DELETEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSECURITY_TRANSPORT_EDITNull() As Boolean
            Return Me.IsNull(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_EDITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSECURITY_TRANSPORT_EDITNull()
            Me(Me.tabletbl_SECURITY.SECURITY_TRANSPORT_EDITColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_SECURITYRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_SECURITYRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As tbl_SECURITYRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As tbl_SECURITYRow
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
