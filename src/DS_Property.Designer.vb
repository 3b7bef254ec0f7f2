Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_Property"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DS_Property
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_PROPERTY As tbl_PROPERTYDataTable
    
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
            If (Not (ds.Tables("tbl_PROPERTY")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_PROPERTYDataTable(ds.Tables("tbl_PROPERTY")))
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
    Public ReadOnly Property tbl_PROPERTY() As tbl_PROPERTYDataTable
        Get
            Return Me.tabletbl_PROPERTY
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
        Dim cln As DS_Property = CType(MyBase.Clone,DS_Property)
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
            If (Not (ds.Tables("tbl_PROPERTY")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_PROPERTYDataTable(ds.Tables("tbl_PROPERTY")))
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
        Me.tabletbl_PROPERTY = CType(MyBase.Tables("tbl_PROPERTY"),tbl_PROPERTYDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_PROPERTY) Is Nothing) Then
                Me.tabletbl_PROPERTY.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_Property"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DS_Property.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbl_PROPERTY = New tbl_PROPERTYDataTable()
        MyBase.Tables.Add(Me.tabletbl_PROPERTY)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_PROPERTY() As Boolean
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
        Dim ds As DS_Property = New DS_Property()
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
    Public Delegate Sub tbl_PROPERTYRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_PROPERTYRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tbl_PROPERTYDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_PROPERTYRow)
        
        Private columnPROPERTY_ACCOUNT_NUMBER As Global.System.Data.DataColumn
        
        Private columnPROPERTY_ADDRESS As Global.System.Data.DataColumn
        
        Private columnPROPERTY_BILLING_CODE As Global.System.Data.DataColumn
        
        Private columnPROPERTY_BILLING_NAME As Global.System.Data.DataColumn
        
        Private columnPROPERTY_CITY As Global.System.Data.DataColumn
        
        Private columnPROPERTY_COMMENTS As Global.System.Data.DataColumn
        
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
        
        Private columnPROPERTY_COMPANY As Global.System.Data.DataColumn
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_BILLING_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_BILLING_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_BILLING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_BILLING_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_COMMENTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_CONTRACT_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_CONTRACT_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_COURTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_COURT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_DAILY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_DAILY_RATE
            End Get
        End Property
        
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROPERTY_COMPANYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROPERTY_COMPANY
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
                    ByVal PROPERTY_CONTRACT_TYPE As String,  _
                    ByVal PROPERTY_COURT As String,  _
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
                    ByVal PROPERTY_ZIP As String,  _
                    ByVal PROPERTY_COMPANY As String) As tbl_PROPERTYRow
            Dim rowtbl_PROPERTYRow As tbl_PROPERTYRow = CType(Me.NewRow,tbl_PROPERTYRow)
            Dim columnValuesArray() As Object = New Object() {PROPERTY_ACCOUNT_NUMBER, PROPERTY_ADDRESS, PROPERTY_BILLING_CODE, PROPERTY_BILLING_NAME, PROPERTY_CITY, PROPERTY_COMMENTS, PROPERTY_CONTRACT_TYPE, PROPERTY_COURT, PROPERTY_DAILY_RATE, PROPERTY_DESCRIPTION, PROPERTY_EFFECTIVE_DATE, PROPERTY_FAX, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE, PROPERTY_MAILING_ADDRESS, PROPERTY_MAILING_CITY, PROPERTY_MAILING_STATE, PROPERTY_MAILING_ZIP, PROPERTY_NAME, PROPERTY_OWNER_ADDRESS, PROPERTY_OWNER_CITY, PROPERTY_OWNER_NAME, PROPERTY_OWNER_PHONE, PROPERTY_OWNER_STATE, PROPERTY_OWNER_ZIP, PROPERTY_PHONE, PROPERTY_RENEWAL_DATE, PROPERTY_STATE, PROPERTY_ZIP, PROPERTY_COMPANY}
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
            Me.columnPROPERTY_CONTRACT_TYPE = MyBase.Columns("PROPERTY_CONTRACT_TYPE")
            Me.columnPROPERTY_COURT = MyBase.Columns("PROPERTY_COURT")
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
            Me.columnPROPERTY_COMPANY = MyBase.Columns("PROPERTY_COMPANY")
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
            Me.columnPROPERTY_COMPANY = New Global.System.Data.DataColumn("PROPERTY_COMPANY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROPERTY_COMPANY)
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
            Dim ds As DS_Property = New DS_Property()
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tbl_PROPERTYRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_PROPERTY As tbl_PROPERTYDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_PROPERTY = CType(Me.Table,tbl_PROPERTYDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_ACCOUNT_NUMBER() As String
            Get
                Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_ACCOUNT_NUMBERColumn),String)
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_ACCOUNT_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_ADDRESS' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_BILLING_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_BILLING_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_BILLING_CODE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_BILLING_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_BILLING_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_BILLING_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_BILLING_NAME' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_BILLING_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_CITY' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_COMMENTS' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_COMMENTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_CONTRACT_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_CONTRACT_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_CONTRACT_TYPE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_CONTRACT_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_COURT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_COURTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_COURT' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_COURTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_DAILY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_DAILY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_DAILY_RATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_DAILY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_DESCRIPTION' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_EFFECTIVE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_EFFECTIVE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_EFFECTIVE_DATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_EFFECTIVE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_FAX() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_FAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_FAX' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_FAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_HOURLY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_HOURLY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_HOURLY_RATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_HOURLY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_INACTIVE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_INACTIVEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_INACTIVE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_INACTIVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_MAILING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_MAILING_ADDRESS' in table 'tbl_PROPERTY' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_MAILING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_MAILING_CITY' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_MAILING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_MAILING_STATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_MAILING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_MAILING_ZIP' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_NAME' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_ADDRESS' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_CITY' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_NAME' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_PHONE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_STATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_ZIP' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_PHONE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_RENEWAL_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_RENEWAL_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_RENEWAL_DATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_RENEWAL_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_STATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_ZIP' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_COMPANY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_COMPANYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_COMPANY' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_COMPANYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_ADDRESSNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_BILLING_CODENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_BILLING_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_BILLING_CODENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_BILLING_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_BILLING_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_BILLING_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_BILLING_NAMENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_BILLING_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_CITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_CITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_CITYNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_CITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_COMMENTSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_COMMENTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_COMMENTSNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_COMMENTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_CONTRACT_TYPENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_CONTRACT_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_CONTRACT_TYPENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_CONTRACT_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_COURTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_COURTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_COURTNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_COURTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_DAILY_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_DAILY_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_DAILY_RATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_DAILY_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_DESCRIPTIONNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_EFFECTIVE_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_EFFECTIVE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_EFFECTIVE_DATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_EFFECTIVE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_FAXNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_FAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_FAXNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_FAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_HOURLY_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_HOURLY_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_HOURLY_RATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_HOURLY_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_INACTIVENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_INACTIVEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_INACTIVENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_INACTIVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_MAILING_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_MAILING_ADDRESSNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_MAILING_CITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_MAILING_CITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_MAILING_CITYNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_CITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_MAILING_STATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_MAILING_STATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_MAILING_STATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_STATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_MAILING_ZIPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ZIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_MAILING_ZIPNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ZIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_NAMENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_OWNER_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_OWNER_ADDRESSNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_OWNER_CITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_OWNER_CITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_OWNER_CITYNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_CITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_OWNER_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_OWNER_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_OWNER_NAMENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_OWNER_PHONENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_OWNER_PHONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_OWNER_PHONENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_PHONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_OWNER_STATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_OWNER_STATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_OWNER_STATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_STATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_OWNER_ZIPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ZIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_OWNER_ZIPNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ZIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_PHONENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_PHONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_PHONENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_PHONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_RENEWAL_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_RENEWAL_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_RENEWAL_DATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_RENEWAL_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_STATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_STATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_STATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_STATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_ZIPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_ZIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_ZIPNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_ZIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_COMPANYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_COMPANYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_COMPANYNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_COMPANYColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_PROPERTYRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_PROPERTYRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As tbl_PROPERTYRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As tbl_PROPERTYRow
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
