'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_IMP_Print_Data"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Private tableqry_CHARGES_IMPOUND_TOTAL As qry_CHARGES_IMPOUND_TOTALDataTable
    
    Private tableqry_PAYMENTS_IMPOUND_TOTAL As qry_PAYMENTS_IMPOUND_TOTALDataTable
    
    Private tableqry_IMPOUND_PRINT_DATA As qry_IMPOUND_PRINT_DATADataTable
    
    Private tabletbl_LIEN_CA As tbl_LIEN_CADataTable
    
    Private tabletbl_INTERESTED_PARTIES As tbl_INTERESTED_PARTIESDataTable
    
    Private tabletbl_LIEN_IN As tbl_LIEN_INDataTable
    
    Private tabletbl_BILLING As tbl_BILLINGDataTable
    
    Private tabletbl_PROPERTY As tbl_PROPERTYDataTable
    
    Private tabletbl_RC_DATA As tbl_RC_DATADataTable
    
    Private tabletbl_VERSIONS As tbl_VERSIONSDataTable
    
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
            If (Not (ds.Tables("qry_CHARGES_IMPOUND_TOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New qry_CHARGES_IMPOUND_TOTALDataTable(ds.Tables("qry_CHARGES_IMPOUND_TOTAL")))
            End If
            If (Not (ds.Tables("qry_PAYMENTS_IMPOUND_TOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New qry_PAYMENTS_IMPOUND_TOTALDataTable(ds.Tables("qry_PAYMENTS_IMPOUND_TOTAL")))
            End If
            If (Not (ds.Tables("qry_IMPOUND_PRINT_DATA")) Is Nothing) Then
                MyBase.Tables.Add(New qry_IMPOUND_PRINT_DATADataTable(ds.Tables("qry_IMPOUND_PRINT_DATA")))
            End If
            If (Not (ds.Tables("tbl_LIEN_CA")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_LIEN_CADataTable(ds.Tables("tbl_LIEN_CA")))
            End If
            If (Not (ds.Tables("tbl_INTERESTED_PARTIES")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_INTERESTED_PARTIESDataTable(ds.Tables("tbl_INTERESTED_PARTIES")))
            End If
            If (Not (ds.Tables("tbl_LIEN_IN")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_LIEN_INDataTable(ds.Tables("tbl_LIEN_IN")))
            End If
            If (Not (ds.Tables("tbl_BILLING")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_BILLINGDataTable(ds.Tables("tbl_BILLING")))
            End If
            If (Not (ds.Tables("tbl_PROPERTY")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_PROPERTYDataTable(ds.Tables("tbl_PROPERTY")))
            End If
            If (Not (ds.Tables("tbl_RC_DATA")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RC_DATADataTable(ds.Tables("tbl_RC_DATA")))
            End If
            If (Not (ds.Tables("tbl_VERSIONS")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_VERSIONSDataTable(ds.Tables("tbl_VERSIONS")))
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
    Public ReadOnly Property qry_CHARGES_IMPOUND_TOTAL() As qry_CHARGES_IMPOUND_TOTALDataTable
        Get
            Return Me.tableqry_CHARGES_IMPOUND_TOTAL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qry_PAYMENTS_IMPOUND_TOTAL() As qry_PAYMENTS_IMPOUND_TOTALDataTable
        Get
            Return Me.tableqry_PAYMENTS_IMPOUND_TOTAL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qry_IMPOUND_PRINT_DATA() As qry_IMPOUND_PRINT_DATADataTable
        Get
            Return Me.tableqry_IMPOUND_PRINT_DATA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_LIEN_CA() As tbl_LIEN_CADataTable
        Get
            Return Me.tabletbl_LIEN_CA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_INTERESTED_PARTIES() As tbl_INTERESTED_PARTIESDataTable
        Get
            Return Me.tabletbl_INTERESTED_PARTIES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_LIEN_IN() As tbl_LIEN_INDataTable
        Get
            Return Me.tabletbl_LIEN_IN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_BILLING() As tbl_BILLINGDataTable
        Get
            Return Me.tabletbl_BILLING
        End Get
    End Property
    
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_RC_DATA() As tbl_RC_DATADataTable
        Get
            Return Me.tabletbl_RC_DATA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_VERSIONS() As tbl_VERSIONSDataTable
        Get
            Return Me.tabletbl_VERSIONS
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
        Dim cln As DS_IMP_Print_Data = CType(MyBase.Clone,DS_IMP_Print_Data)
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
            If (Not (ds.Tables("qry_CHARGES_IMPOUND_TOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New qry_CHARGES_IMPOUND_TOTALDataTable(ds.Tables("qry_CHARGES_IMPOUND_TOTAL")))
            End If
            If (Not (ds.Tables("qry_PAYMENTS_IMPOUND_TOTAL")) Is Nothing) Then
                MyBase.Tables.Add(New qry_PAYMENTS_IMPOUND_TOTALDataTable(ds.Tables("qry_PAYMENTS_IMPOUND_TOTAL")))
            End If
            If (Not (ds.Tables("qry_IMPOUND_PRINT_DATA")) Is Nothing) Then
                MyBase.Tables.Add(New qry_IMPOUND_PRINT_DATADataTable(ds.Tables("qry_IMPOUND_PRINT_DATA")))
            End If
            If (Not (ds.Tables("tbl_LIEN_CA")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_LIEN_CADataTable(ds.Tables("tbl_LIEN_CA")))
            End If
            If (Not (ds.Tables("tbl_INTERESTED_PARTIES")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_INTERESTED_PARTIESDataTable(ds.Tables("tbl_INTERESTED_PARTIES")))
            End If
            If (Not (ds.Tables("tbl_LIEN_IN")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_LIEN_INDataTable(ds.Tables("tbl_LIEN_IN")))
            End If
            If (Not (ds.Tables("tbl_BILLING")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_BILLINGDataTable(ds.Tables("tbl_BILLING")))
            End If
            If (Not (ds.Tables("tbl_PROPERTY")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_PROPERTYDataTable(ds.Tables("tbl_PROPERTY")))
            End If
            If (Not (ds.Tables("tbl_RC_DATA")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RC_DATADataTable(ds.Tables("tbl_RC_DATA")))
            End If
            If (Not (ds.Tables("tbl_VERSIONS")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_VERSIONSDataTable(ds.Tables("tbl_VERSIONS")))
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
        Me.tableqry_CHARGES_IMPOUND_TOTAL = CType(MyBase.Tables("qry_CHARGES_IMPOUND_TOTAL"),qry_CHARGES_IMPOUND_TOTALDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqry_CHARGES_IMPOUND_TOTAL) Is Nothing) Then
                Me.tableqry_CHARGES_IMPOUND_TOTAL.InitVars
            End If
        End If
        Me.tableqry_PAYMENTS_IMPOUND_TOTAL = CType(MyBase.Tables("qry_PAYMENTS_IMPOUND_TOTAL"),qry_PAYMENTS_IMPOUND_TOTALDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqry_PAYMENTS_IMPOUND_TOTAL) Is Nothing) Then
                Me.tableqry_PAYMENTS_IMPOUND_TOTAL.InitVars
            End If
        End If
        Me.tableqry_IMPOUND_PRINT_DATA = CType(MyBase.Tables("qry_IMPOUND_PRINT_DATA"),qry_IMPOUND_PRINT_DATADataTable)
        If (initTable = true) Then
            If (Not (Me.tableqry_IMPOUND_PRINT_DATA) Is Nothing) Then
                Me.tableqry_IMPOUND_PRINT_DATA.InitVars
            End If
        End If
        Me.tabletbl_LIEN_CA = CType(MyBase.Tables("tbl_LIEN_CA"),tbl_LIEN_CADataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_LIEN_CA) Is Nothing) Then
                Me.tabletbl_LIEN_CA.InitVars
            End If
        End If
        Me.tabletbl_INTERESTED_PARTIES = CType(MyBase.Tables("tbl_INTERESTED_PARTIES"),tbl_INTERESTED_PARTIESDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_INTERESTED_PARTIES) Is Nothing) Then
                Me.tabletbl_INTERESTED_PARTIES.InitVars
            End If
        End If
        Me.tabletbl_LIEN_IN = CType(MyBase.Tables("tbl_LIEN_IN"),tbl_LIEN_INDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_LIEN_IN) Is Nothing) Then
                Me.tabletbl_LIEN_IN.InitVars
            End If
        End If
        Me.tabletbl_BILLING = CType(MyBase.Tables("tbl_BILLING"),tbl_BILLINGDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_BILLING) Is Nothing) Then
                Me.tabletbl_BILLING.InitVars
            End If
        End If
        Me.tabletbl_PROPERTY = CType(MyBase.Tables("tbl_PROPERTY"),tbl_PROPERTYDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_PROPERTY) Is Nothing) Then
                Me.tabletbl_PROPERTY.InitVars
            End If
        End If
        Me.tabletbl_RC_DATA = CType(MyBase.Tables("tbl_RC_DATA"),tbl_RC_DATADataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_RC_DATA) Is Nothing) Then
                Me.tabletbl_RC_DATA.InitVars
            End If
        End If
        Me.tabletbl_VERSIONS = CType(MyBase.Tables("tbl_VERSIONS"),tbl_VERSIONSDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_VERSIONS) Is Nothing) Then
                Me.tabletbl_VERSIONS.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_IMP_Print_Data"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DS_IMP_Print_Data.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableqry_CHARGES_IMPOUND_TOTAL = New qry_CHARGES_IMPOUND_TOTALDataTable()
        MyBase.Tables.Add(Me.tableqry_CHARGES_IMPOUND_TOTAL)
        Me.tableqry_PAYMENTS_IMPOUND_TOTAL = New qry_PAYMENTS_IMPOUND_TOTALDataTable()
        MyBase.Tables.Add(Me.tableqry_PAYMENTS_IMPOUND_TOTAL)
        Me.tableqry_IMPOUND_PRINT_DATA = New qry_IMPOUND_PRINT_DATADataTable()
        MyBase.Tables.Add(Me.tableqry_IMPOUND_PRINT_DATA)
        Me.tabletbl_LIEN_CA = New tbl_LIEN_CADataTable()
        MyBase.Tables.Add(Me.tabletbl_LIEN_CA)
        Me.tabletbl_INTERESTED_PARTIES = New tbl_INTERESTED_PARTIESDataTable()
        MyBase.Tables.Add(Me.tabletbl_INTERESTED_PARTIES)
        Me.tabletbl_LIEN_IN = New tbl_LIEN_INDataTable()
        MyBase.Tables.Add(Me.tabletbl_LIEN_IN)
        Me.tabletbl_BILLING = New tbl_BILLINGDataTable()
        MyBase.Tables.Add(Me.tabletbl_BILLING)
        Me.tabletbl_PROPERTY = New tbl_PROPERTYDataTable()
        MyBase.Tables.Add(Me.tabletbl_PROPERTY)
        Me.tabletbl_RC_DATA = New tbl_RC_DATADataTable()
        MyBase.Tables.Add(Me.tabletbl_RC_DATA)
        Me.tabletbl_VERSIONS = New tbl_VERSIONSDataTable()
        MyBase.Tables.Add(Me.tabletbl_VERSIONS)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeqry_CHARGES_IMPOUND_TOTAL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeqry_PAYMENTS_IMPOUND_TOTAL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeqry_IMPOUND_PRINT_DATA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_LIEN_CA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_INTERESTED_PARTIES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_LIEN_IN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_BILLING() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_PROPERTY() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_RC_DATA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_VERSIONS() As Boolean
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
        Dim ds As DS_IMP_Print_Data = New DS_IMP_Print_Data()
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
    
End Class
