'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_DSP_Queue_Single"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DS_DSP_Queue_Single
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_DISPATCH As tbl_DISPATCHDataTable
    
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
            If (Not (ds.Tables("tbl_DISPATCH")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DISPATCHDataTable(ds.Tables("tbl_DISPATCH")))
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
    Public ReadOnly Property tbl_DISPATCH() As tbl_DISPATCHDataTable
        Get
            Return Me.tabletbl_DISPATCH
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
        Dim cln As DS_DSP_Queue_Single = CType(MyBase.Clone,DS_DSP_Queue_Single)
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
            If (Not (ds.Tables("tbl_DISPATCH")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DISPATCHDataTable(ds.Tables("tbl_DISPATCH")))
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
        Me.tabletbl_DISPATCH = CType(MyBase.Tables("tbl_DISPATCH"),tbl_DISPATCHDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_DISPATCH) Is Nothing) Then
                Me.tabletbl_DISPATCH.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_DSP_Queue_Single"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DS_DSP_Queue_Single.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbl_DISPATCH = New tbl_DISPATCHDataTable()
        MyBase.Tables.Add(Me.tabletbl_DISPATCH)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_DISPATCH() As Boolean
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
        Dim ds As DS_DSP_Queue_Single = New DS_DSP_Queue_Single()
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
    Public Delegate Sub tbl_DISPATCHRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DISPATCHRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbl_DISPATCHDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_DISPATCHRow)
        
        Private columnBASE_RATE As Global.System.Data.DataColumn
        
        Private columnBILLING_NAME As Global.System.Data.DataColumn
        
        Private columnCALL_NUMBER As Global.System.Data.DataColumn
        
        Private columnCALL_TIME As Global.System.Data.DataColumn
        
        Private columnCOMMENTS As Global.System.Data.DataColumn
        
        Private columnCOMPANY_NAME As Global.System.Data.DataColumn
        
        Private columnCONTACT_NAME As Global.System.Data.DataColumn
        
        Private columnCONTACT_PHONE As Global.System.Data.DataColumn
        
        Private columnCURRENT_STATUS As Global.System.Data.DataColumn
        
        Private columnDISPATCH_COMPLETE As Global.System.Data.DataColumn
        
        Private columnDROP_ADDRESS As Global.System.Data.DataColumn
        
        Private columnDROP_CITY As Global.System.Data.DataColumn
        
        Private columnDROP_DISTANCE As Global.System.Data.DataColumn
        
        Private columnDROP_LOCATION As Global.System.Data.DataColumn
        
        Private columnDROP_RATE As Global.System.Data.DataColumn
        
        Private columnDROP_STATE As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnDROP_ZIP As Global.System.Data.DataColumn
        
        Private columnEMPLOYEE_CODE As Global.System.Data.DataColumn
        
        Private columnESTIMATED_TRANSIT_TIME As Global.System.Data.DataColumn
        
        Private columnEXTRA_MILES As Global.System.Data.DataColumn
        
        Private columnEXTRA_MILES_RATE As Global.System.Data.DataColumn
        
        Private columnINVOICE_NUMBER As Global.System.Data.DataColumn
        
        Private columnPICKUP_ADDRESS As Global.System.Data.DataColumn
        
        Private columnPICKUP_CITY As Global.System.Data.DataColumn
        
        Private columnPICKUP_DISTANCE As Global.System.Data.DataColumn
        
        Private columnPICKUP_LOCATION As Global.System.Data.DataColumn
        
        Private columnPICKUP_RATE As Global.System.Data.DataColumn
        
        Private columnPICKUP_STATE As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_REQUESTED As Global.System.Data.DataColumn
        
        Private columnPICKUP_ZIP As Global.System.Data.DataColumn
        
        Private columnPO_NUMBER As Global.System.Data.DataColumn
        
        Private columnQUEUE_ORDER_CURRENT As Global.System.Data.DataColumn
        
        Private columnQUEUE_ORDER_NEW As Global.System.Data.DataColumn
        
        Private columnTAX_RATE As Global.System.Data.DataColumn
        
        Private columnTOTAL_DISTANCE As Global.System.Data.DataColumn
        
        Private columnTRUCK_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_BODY As Global.System.Data.DataColumn
        
        Private columnVEHICLE_COLOR As Global.System.Data.DataColumn
        
        Private columnVEHICLE_DRIVER_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_DRIVER_STATE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_STATE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_TYPE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_YEAR As Global.System.Data.DataColumn
        
        Private columnVEHICLE_MAKE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_MODEL As Global.System.Data.DataColumn
        
        Private columnVEHICLE_VIN As Global.System.Data.DataColumn
        
        Private columnVEHICLE_YEAR As Global.System.Data.DataColumn
        
        Private columnACCT_REFERENCE As Global.System.Data.DataColumn
        
        Private columnDEPT_RECORD As Global.System.Data.DataColumn
        
        Private columnPD_CODE As Global.System.Data.DataColumn
        
        Private columnREASON_CODE As Global.System.Data.DataColumn
        
        Private columnZONE_NUMBER As Global.System.Data.DataColumn
        
        Private columnODOMETER_END As Global.System.Data.DataColumn
        
        Private columnODOMETER_START As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_DISPATCH"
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
        Public ReadOnly Property BASE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASE_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BILLING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CALL_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CALL_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENTS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property COMPANY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CONTACT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CONTACT_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTACT_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CURRENT_STATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCURRENT_STATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DISPATCH_COMPLETEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDISPATCH_COMPLETE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_DISTANCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_LOCATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_LOCATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_TIME_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_TIME_ACTUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_TIME_ESTIMATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_TIME_ESTIMATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DROP_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EMPLOYEE_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPLOYEE_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ESTIMATED_TRANSIT_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESTIMATED_TRANSIT_TIME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EXTRA_MILESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXTRA_MILES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EXTRA_MILES_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXTRA_MILES_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINVOICE_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_DISTANCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_LOCATIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_LOCATION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_TIME_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_ACTUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_TIME_ESTIMATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_ESTIMATED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_TIME_REQUESTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_REQUESTED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PICKUP_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PO_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPO_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QUEUE_ORDER_CURRENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQUEUE_ORDER_CURRENT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property QUEUE_ORDER_NEWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQUEUE_ORDER_NEW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TAX_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAX_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTAL_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_DISTANCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TRUCK_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRUCK_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_BODYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_BODY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_COLORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_COLOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_DRIVER_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_DRIVER_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_DRIVER_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_DRIVER_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_LICENSE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_LICENSE_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_LICENSE_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_TYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_LICENSE_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_YEAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_MAKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_MAKE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_MODELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_MODEL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_VINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_VIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VEHICLE_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_YEAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ACCT_REFERENCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnACCT_REFERENCE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DEPT_RECORDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDEPT_RECORD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PD_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPD_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REASON_CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREASON_CODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZONE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZONE_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ODOMETER_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnODOMETER_END
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ODOMETER_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnODOMETER_START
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_DISPATCHRow
            Get
                Return CType(Me.Rows(index),tbl_DISPATCHRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DISPATCHRowChanging As tbl_DISPATCHRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DISPATCHRowChanged As tbl_DISPATCHRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DISPATCHRowDeleting As tbl_DISPATCHRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DISPATCHRowDeleted As tbl_DISPATCHRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_DISPATCHRow(ByVal row As tbl_DISPATCHRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_DISPATCHRow( _
                    ByVal BASE_RATE As Decimal,  _
                    ByVal BILLING_NAME As String,  _
                    ByVal CALL_NUMBER As String,  _
                    ByVal CALL_TIME As Date,  _
                    ByVal COMMENTS As String,  _
                    ByVal COMPANY_NAME As String,  _
                    ByVal CONTACT_NAME As String,  _
                    ByVal CONTACT_PHONE As String,  _
                    ByVal CURRENT_STATUS As String,  _
                    ByVal DISPATCH_COMPLETE As Boolean,  _
                    ByVal DROP_ADDRESS As String,  _
                    ByVal DROP_CITY As String,  _
                    ByVal DROP_DISTANCE As Single,  _
                    ByVal DROP_LOCATION As String,  _
                    ByVal DROP_RATE As Decimal,  _
                    ByVal DROP_STATE As String,  _
                    ByVal DROP_TIME_ACTUAL As Date,  _
                    ByVal DROP_TIME_ESTIMATED As Date,  _
                    ByVal DROP_ZIP As String,  _
                    ByVal EMPLOYEE_CODE As String,  _
                    ByVal ESTIMATED_TRANSIT_TIME As Single,  _
                    ByVal EXTRA_MILES As Single,  _
                    ByVal EXTRA_MILES_RATE As Decimal,  _
                    ByVal INVOICE_NUMBER As String,  _
                    ByVal PICKUP_ADDRESS As String,  _
                    ByVal PICKUP_CITY As String,  _
                    ByVal PICKUP_DISTANCE As Single,  _
                    ByVal PICKUP_LOCATION As String,  _
                    ByVal PICKUP_RATE As Decimal,  _
                    ByVal PICKUP_STATE As String,  _
                    ByVal PICKUP_TIME_ACTUAL As Date,  _
                    ByVal PICKUP_TIME_ESTIMATED As Date,  _
                    ByVal PICKUP_TIME_REQUESTED As Date,  _
                    ByVal PICKUP_ZIP As String,  _
                    ByVal PO_NUMBER As String,  _
                    ByVal QUEUE_ORDER_CURRENT As Single,  _
                    ByVal QUEUE_ORDER_NEW As Single,  _
                    ByVal TAX_RATE As Single,  _
                    ByVal TOTAL_DISTANCE As Single,  _
                    ByVal TRUCK_NUMBER As String,  _
                    ByVal VEHICLE_BODY As String,  _
                    ByVal VEHICLE_COLOR As String,  _
                    ByVal VEHICLE_DRIVER_NUMBER As String,  _
                    ByVal VEHICLE_DRIVER_STATE As String,  _
                    ByVal VEHICLE_LICENSE_NUMBER As String,  _
                    ByVal VEHICLE_LICENSE_STATE As String,  _
                    ByVal VEHICLE_LICENSE_TYPE As String,  _
                    ByVal VEHICLE_LICENSE_YEAR As String,  _
                    ByVal VEHICLE_MAKE As String,  _
                    ByVal VEHICLE_MODEL As String,  _
                    ByVal VEHICLE_VIN As String,  _
                    ByVal VEHICLE_YEAR As String,  _
                    ByVal ACCT_REFERENCE As String,  _
                    ByVal DEPT_RECORD As String,  _
                    ByVal PD_CODE As String,  _
                    ByVal REASON_CODE As String,  _
                    ByVal ZONE_NUMBER As String,  _
                    ByVal ODOMETER_END As Single,  _
                    ByVal ODOMETER_START As Single) As tbl_DISPATCHRow
            Dim rowtbl_DISPATCHRow As tbl_DISPATCHRow = CType(Me.NewRow,tbl_DISPATCHRow)
            Dim columnValuesArray() As Object = New Object() {BASE_RATE, BILLING_NAME, CALL_NUMBER, CALL_TIME, COMMENTS, COMPANY_NAME, CONTACT_NAME, CONTACT_PHONE, CURRENT_STATUS, DISPATCH_COMPLETE, DROP_ADDRESS, DROP_CITY, DROP_DISTANCE, DROP_LOCATION, DROP_RATE, DROP_STATE, DROP_TIME_ACTUAL, DROP_TIME_ESTIMATED, DROP_ZIP, EMPLOYEE_CODE, ESTIMATED_TRANSIT_TIME, EXTRA_MILES, EXTRA_MILES_RATE, INVOICE_NUMBER, PICKUP_ADDRESS, PICKUP_CITY, PICKUP_DISTANCE, PICKUP_LOCATION, PICKUP_RATE, PICKUP_STATE, PICKUP_TIME_ACTUAL, PICKUP_TIME_ESTIMATED, PICKUP_TIME_REQUESTED, PICKUP_ZIP, PO_NUMBER, QUEUE_ORDER_CURRENT, QUEUE_ORDER_NEW, TAX_RATE, TOTAL_DISTANCE, TRUCK_NUMBER, VEHICLE_BODY, VEHICLE_COLOR, VEHICLE_DRIVER_NUMBER, VEHICLE_DRIVER_STATE, VEHICLE_LICENSE_NUMBER, VEHICLE_LICENSE_STATE, VEHICLE_LICENSE_TYPE, VEHICLE_LICENSE_YEAR, VEHICLE_MAKE, VEHICLE_MODEL, VEHICLE_VIN, VEHICLE_YEAR, ACCT_REFERENCE, DEPT_RECORD, PD_CODE, REASON_CODE, ZONE_NUMBER, ODOMETER_END, ODOMETER_START}
            rowtbl_DISPATCHRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_DISPATCHRow)
            Return rowtbl_DISPATCHRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByCALL_NUMBER(ByVal CALL_NUMBER As String) As tbl_DISPATCHRow
            Return CType(Me.Rows.Find(New Object() {CALL_NUMBER}),tbl_DISPATCHRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_DISPATCHDataTable = CType(MyBase.Clone,tbl_DISPATCHDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_DISPATCHDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBASE_RATE = MyBase.Columns("BASE_RATE")
            Me.columnBILLING_NAME = MyBase.Columns("BILLING_NAME")
            Me.columnCALL_NUMBER = MyBase.Columns("CALL_NUMBER")
            Me.columnCALL_TIME = MyBase.Columns("CALL_TIME")
            Me.columnCOMMENTS = MyBase.Columns("COMMENTS")
            Me.columnCOMPANY_NAME = MyBase.Columns("COMPANY_NAME")
            Me.columnCONTACT_NAME = MyBase.Columns("CONTACT_NAME")
            Me.columnCONTACT_PHONE = MyBase.Columns("CONTACT_PHONE")
            Me.columnCURRENT_STATUS = MyBase.Columns("CURRENT_STATUS")
            Me.columnDISPATCH_COMPLETE = MyBase.Columns("DISPATCH_COMPLETE")
            Me.columnDROP_ADDRESS = MyBase.Columns("DROP_ADDRESS")
            Me.columnDROP_CITY = MyBase.Columns("DROP_CITY")
            Me.columnDROP_DISTANCE = MyBase.Columns("DROP_DISTANCE")
            Me.columnDROP_LOCATION = MyBase.Columns("DROP_LOCATION")
            Me.columnDROP_RATE = MyBase.Columns("DROP_RATE")
            Me.columnDROP_STATE = MyBase.Columns("DROP_STATE")
            Me.columnDROP_TIME_ACTUAL = MyBase.Columns("DROP_TIME_ACTUAL")
            Me.columnDROP_TIME_ESTIMATED = MyBase.Columns("DROP_TIME_ESTIMATED")
            Me.columnDROP_ZIP = MyBase.Columns("DROP_ZIP")
            Me.columnEMPLOYEE_CODE = MyBase.Columns("EMPLOYEE_CODE")
            Me.columnESTIMATED_TRANSIT_TIME = MyBase.Columns("ESTIMATED_TRANSIT_TIME")
            Me.columnEXTRA_MILES = MyBase.Columns("EXTRA_MILES")
            Me.columnEXTRA_MILES_RATE = MyBase.Columns("EXTRA_MILES_RATE")
            Me.columnINVOICE_NUMBER = MyBase.Columns("INVOICE_NUMBER")
            Me.columnPICKUP_ADDRESS = MyBase.Columns("PICKUP_ADDRESS")
            Me.columnPICKUP_CITY = MyBase.Columns("PICKUP_CITY")
            Me.columnPICKUP_DISTANCE = MyBase.Columns("PICKUP_DISTANCE")
            Me.columnPICKUP_LOCATION = MyBase.Columns("PICKUP_LOCATION")
            Me.columnPICKUP_RATE = MyBase.Columns("PICKUP_RATE")
            Me.columnPICKUP_STATE = MyBase.Columns("PICKUP_STATE")
            Me.columnPICKUP_TIME_ACTUAL = MyBase.Columns("PICKUP_TIME_ACTUAL")
            Me.columnPICKUP_TIME_ESTIMATED = MyBase.Columns("PICKUP_TIME_ESTIMATED")
            Me.columnPICKUP_TIME_REQUESTED = MyBase.Columns("PICKUP_TIME_REQUESTED")
            Me.columnPICKUP_ZIP = MyBase.Columns("PICKUP_ZIP")
            Me.columnPO_NUMBER = MyBase.Columns("PO_NUMBER")
            Me.columnQUEUE_ORDER_CURRENT = MyBase.Columns("QUEUE_ORDER_CURRENT")
            Me.columnQUEUE_ORDER_NEW = MyBase.Columns("QUEUE_ORDER_NEW")
            Me.columnTAX_RATE = MyBase.Columns("TAX_RATE")
            Me.columnTOTAL_DISTANCE = MyBase.Columns("TOTAL_DISTANCE")
            Me.columnTRUCK_NUMBER = MyBase.Columns("TRUCK_NUMBER")
            Me.columnVEHICLE_BODY = MyBase.Columns("VEHICLE_BODY")
            Me.columnVEHICLE_COLOR = MyBase.Columns("VEHICLE_COLOR")
            Me.columnVEHICLE_DRIVER_NUMBER = MyBase.Columns("VEHICLE_DRIVER_NUMBER")
            Me.columnVEHICLE_DRIVER_STATE = MyBase.Columns("VEHICLE_DRIVER_STATE")
            Me.columnVEHICLE_LICENSE_NUMBER = MyBase.Columns("VEHICLE_LICENSE_NUMBER")
            Me.columnVEHICLE_LICENSE_STATE = MyBase.Columns("VEHICLE_LICENSE_STATE")
            Me.columnVEHICLE_LICENSE_TYPE = MyBase.Columns("VEHICLE_LICENSE_TYPE")
            Me.columnVEHICLE_LICENSE_YEAR = MyBase.Columns("VEHICLE_LICENSE_YEAR")
            Me.columnVEHICLE_MAKE = MyBase.Columns("VEHICLE_MAKE")
            Me.columnVEHICLE_MODEL = MyBase.Columns("VEHICLE_MODEL")
            Me.columnVEHICLE_VIN = MyBase.Columns("VEHICLE_VIN")
            Me.columnVEHICLE_YEAR = MyBase.Columns("VEHICLE_YEAR")
            Me.columnACCT_REFERENCE = MyBase.Columns("ACCT_REFERENCE")
            Me.columnDEPT_RECORD = MyBase.Columns("DEPT_RECORD")
            Me.columnPD_CODE = MyBase.Columns("PD_CODE")
            Me.columnREASON_CODE = MyBase.Columns("REASON_CODE")
            Me.columnZONE_NUMBER = MyBase.Columns("ZONE_NUMBER")
            Me.columnODOMETER_END = MyBase.Columns("ODOMETER_END")
            Me.columnODOMETER_START = MyBase.Columns("ODOMETER_START")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBASE_RATE = New Global.System.Data.DataColumn("BASE_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBASE_RATE)
            Me.columnBILLING_NAME = New Global.System.Data.DataColumn("BILLING_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_NAME)
            Me.columnCALL_NUMBER = New Global.System.Data.DataColumn("CALL_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALL_NUMBER)
            Me.columnCALL_TIME = New Global.System.Data.DataColumn("CALL_TIME", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALL_TIME)
            Me.columnCOMMENTS = New Global.System.Data.DataColumn("COMMENTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMENTS)
            Me.columnCOMPANY_NAME = New Global.System.Data.DataColumn("COMPANY_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPANY_NAME)
            Me.columnCONTACT_NAME = New Global.System.Data.DataColumn("CONTACT_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_NAME)
            Me.columnCONTACT_PHONE = New Global.System.Data.DataColumn("CONTACT_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTACT_PHONE)
            Me.columnCURRENT_STATUS = New Global.System.Data.DataColumn("CURRENT_STATUS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCURRENT_STATUS)
            Me.columnDISPATCH_COMPLETE = New Global.System.Data.DataColumn("DISPATCH_COMPLETE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDISPATCH_COMPLETE)
            Me.columnDROP_ADDRESS = New Global.System.Data.DataColumn("DROP_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_ADDRESS)
            Me.columnDROP_CITY = New Global.System.Data.DataColumn("DROP_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_CITY)
            Me.columnDROP_DISTANCE = New Global.System.Data.DataColumn("DROP_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_DISTANCE)
            Me.columnDROP_LOCATION = New Global.System.Data.DataColumn("DROP_LOCATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_LOCATION)
            Me.columnDROP_RATE = New Global.System.Data.DataColumn("DROP_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_RATE)
            Me.columnDROP_STATE = New Global.System.Data.DataColumn("DROP_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_STATE)
            Me.columnDROP_TIME_ACTUAL = New Global.System.Data.DataColumn("DROP_TIME_ACTUAL", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_TIME_ACTUAL)
            Me.columnDROP_TIME_ESTIMATED = New Global.System.Data.DataColumn("DROP_TIME_ESTIMATED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_TIME_ESTIMATED)
            Me.columnDROP_ZIP = New Global.System.Data.DataColumn("DROP_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDROP_ZIP)
            Me.columnEMPLOYEE_CODE = New Global.System.Data.DataColumn("EMPLOYEE_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMPLOYEE_CODE)
            Me.columnESTIMATED_TRANSIT_TIME = New Global.System.Data.DataColumn("ESTIMATED_TRANSIT_TIME", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESTIMATED_TRANSIT_TIME)
            Me.columnEXTRA_MILES = New Global.System.Data.DataColumn("EXTRA_MILES", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXTRA_MILES)
            Me.columnEXTRA_MILES_RATE = New Global.System.Data.DataColumn("EXTRA_MILES_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXTRA_MILES_RATE)
            Me.columnINVOICE_NUMBER = New Global.System.Data.DataColumn("INVOICE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINVOICE_NUMBER)
            Me.columnPICKUP_ADDRESS = New Global.System.Data.DataColumn("PICKUP_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_ADDRESS)
            Me.columnPICKUP_CITY = New Global.System.Data.DataColumn("PICKUP_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_CITY)
            Me.columnPICKUP_DISTANCE = New Global.System.Data.DataColumn("PICKUP_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_DISTANCE)
            Me.columnPICKUP_LOCATION = New Global.System.Data.DataColumn("PICKUP_LOCATION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_LOCATION)
            Me.columnPICKUP_RATE = New Global.System.Data.DataColumn("PICKUP_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_RATE)
            Me.columnPICKUP_STATE = New Global.System.Data.DataColumn("PICKUP_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_STATE)
            Me.columnPICKUP_TIME_ACTUAL = New Global.System.Data.DataColumn("PICKUP_TIME_ACTUAL", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_ACTUAL)
            Me.columnPICKUP_TIME_ESTIMATED = New Global.System.Data.DataColumn("PICKUP_TIME_ESTIMATED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_ESTIMATED)
            Me.columnPICKUP_TIME_REQUESTED = New Global.System.Data.DataColumn("PICKUP_TIME_REQUESTED", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_TIME_REQUESTED)
            Me.columnPICKUP_ZIP = New Global.System.Data.DataColumn("PICKUP_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPICKUP_ZIP)
            Me.columnPO_NUMBER = New Global.System.Data.DataColumn("PO_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_NUMBER)
            Me.columnQUEUE_ORDER_CURRENT = New Global.System.Data.DataColumn("QUEUE_ORDER_CURRENT", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQUEUE_ORDER_CURRENT)
            Me.columnQUEUE_ORDER_NEW = New Global.System.Data.DataColumn("QUEUE_ORDER_NEW", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQUEUE_ORDER_NEW)
            Me.columnTAX_RATE = New Global.System.Data.DataColumn("TAX_RATE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAX_RATE)
            Me.columnTOTAL_DISTANCE = New Global.System.Data.DataColumn("TOTAL_DISTANCE", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL_DISTANCE)
            Me.columnTRUCK_NUMBER = New Global.System.Data.DataColumn("TRUCK_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRUCK_NUMBER)
            Me.columnVEHICLE_BODY = New Global.System.Data.DataColumn("VEHICLE_BODY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_BODY)
            Me.columnVEHICLE_COLOR = New Global.System.Data.DataColumn("VEHICLE_COLOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_COLOR)
            Me.columnVEHICLE_DRIVER_NUMBER = New Global.System.Data.DataColumn("VEHICLE_DRIVER_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_DRIVER_NUMBER)
            Me.columnVEHICLE_DRIVER_STATE = New Global.System.Data.DataColumn("VEHICLE_DRIVER_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_DRIVER_STATE)
            Me.columnVEHICLE_LICENSE_NUMBER = New Global.System.Data.DataColumn("VEHICLE_LICENSE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_NUMBER)
            Me.columnVEHICLE_LICENSE_STATE = New Global.System.Data.DataColumn("VEHICLE_LICENSE_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_STATE)
            Me.columnVEHICLE_LICENSE_TYPE = New Global.System.Data.DataColumn("VEHICLE_LICENSE_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_TYPE)
            Me.columnVEHICLE_LICENSE_YEAR = New Global.System.Data.DataColumn("VEHICLE_LICENSE_YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_LICENSE_YEAR)
            Me.columnVEHICLE_MAKE = New Global.System.Data.DataColumn("VEHICLE_MAKE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_MAKE)
            Me.columnVEHICLE_MODEL = New Global.System.Data.DataColumn("VEHICLE_MODEL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_MODEL)
            Me.columnVEHICLE_VIN = New Global.System.Data.DataColumn("VEHICLE_VIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_VIN)
            Me.columnVEHICLE_YEAR = New Global.System.Data.DataColumn("VEHICLE_YEAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEHICLE_YEAR)
            Me.columnACCT_REFERENCE = New Global.System.Data.DataColumn("ACCT_REFERENCE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACCT_REFERENCE)
            Me.columnDEPT_RECORD = New Global.System.Data.DataColumn("DEPT_RECORD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEPT_RECORD)
            Me.columnPD_CODE = New Global.System.Data.DataColumn("PD_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPD_CODE)
            Me.columnREASON_CODE = New Global.System.Data.DataColumn("REASON_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREASON_CODE)
            Me.columnZONE_NUMBER = New Global.System.Data.DataColumn("ZONE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZONE_NUMBER)
            Me.columnODOMETER_END = New Global.System.Data.DataColumn("ODOMETER_END", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnODOMETER_END)
            Me.columnODOMETER_START = New Global.System.Data.DataColumn("ODOMETER_START", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnODOMETER_START)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCALL_NUMBER}, true))
            Me.columnCALL_NUMBER.AllowDBNull = false
            Me.columnCALL_NUMBER.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_DISPATCHRow() As tbl_DISPATCHRow
            Return CType(Me.NewRow,tbl_DISPATCHRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_DISPATCHRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_DISPATCHRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_DISPATCHRowChanged(Me, New tbl_DISPATCHRowChangeEvent(CType(e.Row,tbl_DISPATCHRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_DISPATCHRowChanging(Me, New tbl_DISPATCHRowChangeEvent(CType(e.Row,tbl_DISPATCHRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_DISPATCHRowDeleted(Me, New tbl_DISPATCHRowChangeEvent(CType(e.Row,tbl_DISPATCHRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_DISPATCHRowDeleting(Me, New tbl_DISPATCHRowChangeEvent(CType(e.Row,tbl_DISPATCHRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_DISPATCHRow(ByVal row As tbl_DISPATCHRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_DSP_Queue_Single = New DS_DSP_Queue_Single()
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
            attribute2.FixedValue = "tbl_DISPATCHDataTable"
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
    Partial Public Class tbl_DISPATCHRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_DISPATCH As tbl_DISPATCHDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_DISPATCH = CType(Me.Table,tbl_DISPATCHDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BASE_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.BASE_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BASE_RATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.BASE_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.BILLING_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_NAME' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.BILLING_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CALL_NUMBER() As String
            Get
                Return CType(Me(Me.tabletbl_DISPATCH.CALL_NUMBERColumn),String)
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.CALL_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CALL_TIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.CALL_TIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CALL_TIME' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.CALL_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMMENTS' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.COMMENTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.COMPANY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_NAME' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.COMPANY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTACT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.CONTACT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONTACT_NAME' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.CONTACT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONTACT_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.CONTACT_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONTACT_PHONE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.CONTACT_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CURRENT_STATUS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.CURRENT_STATUSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CURRENT_STATUS' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.CURRENT_STATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DISPATCH_COMPLETE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DISPATCH_COMPLETEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DISPATCH_COMPLETE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DISPATCH_COMPLETEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_ADDRESS' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_CITY' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_DISTANCE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_LOCATION() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_LOCATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_LOCATION' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_LOCATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_RATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_STATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_TIME_ACTUAL() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_TIME_ACTUALColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_TIME_ACTUAL' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_TIME_ACTUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_TIME_ESTIMATED() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_TIME_ESTIMATEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_TIME_ESTIMATED' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_TIME_ESTIMATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DROP_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_ZIP' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DROP_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMPLOYEE_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.EMPLOYEE_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMPLOYEE_CODE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.EMPLOYEE_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ESTIMATED_TRANSIT_TIME() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.ESTIMATED_TRANSIT_TIMEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESTIMATED_TRANSIT_TIME' in table 'tbl_DISPATCH' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.ESTIMATED_TRANSIT_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EXTRA_MILES() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.EXTRA_MILESColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXTRA_MILES' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.EXTRA_MILESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EXTRA_MILES_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.EXTRA_MILES_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXTRA_MILES_RATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.EXTRA_MILES_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INVOICE_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.INVOICE_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INVOICE_NUMBER' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.INVOICE_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_ADDRESS' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_CITY' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_DISTANCE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_LOCATION() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_LOCATIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_LOCATION' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_LOCATIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_RATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_STATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_TIME_ACTUAL() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_TIME_ACTUALColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_TIME_ACTUAL' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_TIME_ACTUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_TIME_ESTIMATED() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_TIME_ESTIMATEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_TIME_ESTIMATED' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_TIME_ESTIMATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_TIME_REQUESTED() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_TIME_REQUESTEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_TIME_REQUESTED' in table 'tbl_DISPATCH' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_TIME_REQUESTEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PICKUP_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_ZIP' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PICKUP_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PO_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PO_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PO_NUMBER' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PO_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QUEUE_ORDER_CURRENT() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.QUEUE_ORDER_CURRENTColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QUEUE_ORDER_CURRENT' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.QUEUE_ORDER_CURRENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QUEUE_ORDER_NEW() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.QUEUE_ORDER_NEWColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QUEUE_ORDER_NEW' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.QUEUE_ORDER_NEWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TAX_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.TAX_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TAX_RATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.TAX_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.TOTAL_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TOTAL_DISTANCE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.TOTAL_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TRUCK_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.TRUCK_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TRUCK_NUMBER' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.TRUCK_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_BODY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_BODYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_BODY' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_BODYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_COLOR() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_COLORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_COLOR' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_COLORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_DRIVER_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_DRIVER_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_DRIVER_NUMBER' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_DRIVER_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_DRIVER_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_DRIVER_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_DRIVER_STATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_DRIVER_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_LICENSE_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_LICENSE_NUMBER' in table 'tbl_DISPATCH' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_LICENSE_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_LICENSE_STATE' in table 'tbl_DISPATCH' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_LICENSE_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_LICENSE_TYPE' in table 'tbl_DISPATCH' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_LICENSE_YEAR() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_YEARColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_LICENSE_YEAR' in table 'tbl_DISPATCH' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_YEARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_MAKE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_MAKEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_MAKE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_MAKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_MODEL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_MODELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_MODEL' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_MODELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_VIN() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_VINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_VIN' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_VINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_YEAR() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.VEHICLE_YEARColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_YEAR' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.VEHICLE_YEARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ACCT_REFERENCE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.ACCT_REFERENCEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACCT_REFERENCE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.ACCT_REFERENCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DEPT_RECORD() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.DEPT_RECORDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DEPT_RECORD' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.DEPT_RECORDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PD_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.PD_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PD_CODE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.PD_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REASON_CODE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.REASON_CODEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REASON_CODE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.REASON_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ZONE_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.ZONE_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZONE_NUMBER' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.ZONE_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ODOMETER_END() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.ODOMETER_ENDColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ODOMETER_END' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.ODOMETER_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ODOMETER_START() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_DISPATCH.ODOMETER_STARTColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ODOMETER_START' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_DISPATCH.ODOMETER_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBASE_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.BASE_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBASE_RATENull()
            Me(Me.tabletbl_DISPATCH.BASE_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBILLING_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.BILLING_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBILLING_NAMENull()
            Me(Me.tabletbl_DISPATCH.BILLING_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCALL_TIMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.CALL_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCALL_TIMENull()
            Me(Me.tabletbl_DISPATCH.CALL_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOMMENTSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.COMMENTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOMMENTSNull()
            Me(Me.tabletbl_DISPATCH.COMMENTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCOMPANY_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.COMPANY_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCOMPANY_NAMENull()
            Me(Me.tabletbl_DISPATCH.COMPANY_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTACT_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.CONTACT_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTACT_NAMENull()
            Me(Me.tabletbl_DISPATCH.CONTACT_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONTACT_PHONENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.CONTACT_PHONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONTACT_PHONENull()
            Me(Me.tabletbl_DISPATCH.CONTACT_PHONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCURRENT_STATUSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.CURRENT_STATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCURRENT_STATUSNull()
            Me(Me.tabletbl_DISPATCH.CURRENT_STATUSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDISPATCH_COMPLETENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DISPATCH_COMPLETEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDISPATCH_COMPLETENull()
            Me(Me.tabletbl_DISPATCH.DISPATCH_COMPLETEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_ADDRESSNull()
            Me(Me.tabletbl_DISPATCH.DROP_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_CITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_CITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_CITYNull()
            Me(Me.tabletbl_DISPATCH.DROP_CITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_DISTANCENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_DISTANCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_DISTANCENull()
            Me(Me.tabletbl_DISPATCH.DROP_DISTANCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_LOCATIONNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_LOCATIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_LOCATIONNull()
            Me(Me.tabletbl_DISPATCH.DROP_LOCATIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_RATENull()
            Me(Me.tabletbl_DISPATCH.DROP_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_STATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_STATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_STATENull()
            Me(Me.tabletbl_DISPATCH.DROP_STATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_TIME_ACTUALNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_TIME_ACTUALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_TIME_ACTUALNull()
            Me(Me.tabletbl_DISPATCH.DROP_TIME_ACTUALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_TIME_ESTIMATEDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_TIME_ESTIMATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_TIME_ESTIMATEDNull()
            Me(Me.tabletbl_DISPATCH.DROP_TIME_ESTIMATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_ZIPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DROP_ZIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_ZIPNull()
            Me(Me.tabletbl_DISPATCH.DROP_ZIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEMPLOYEE_CODENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.EMPLOYEE_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEMPLOYEE_CODENull()
            Me(Me.tabletbl_DISPATCH.EMPLOYEE_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsESTIMATED_TRANSIT_TIMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.ESTIMATED_TRANSIT_TIMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetESTIMATED_TRANSIT_TIMENull()
            Me(Me.tabletbl_DISPATCH.ESTIMATED_TRANSIT_TIMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEXTRA_MILESNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.EXTRA_MILESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEXTRA_MILESNull()
            Me(Me.tabletbl_DISPATCH.EXTRA_MILESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEXTRA_MILES_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.EXTRA_MILES_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEXTRA_MILES_RATENull()
            Me(Me.tabletbl_DISPATCH.EXTRA_MILES_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsINVOICE_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.INVOICE_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetINVOICE_NUMBERNull()
            Me(Me.tabletbl_DISPATCH.INVOICE_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_ADDRESSNull()
            Me(Me.tabletbl_DISPATCH.PICKUP_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_CITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_CITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_CITYNull()
            Me(Me.tabletbl_DISPATCH.PICKUP_CITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_DISTANCENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_DISTANCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_DISTANCENull()
            Me(Me.tabletbl_DISPATCH.PICKUP_DISTANCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_LOCATIONNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_LOCATIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_LOCATIONNull()
            Me(Me.tabletbl_DISPATCH.PICKUP_LOCATIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_RATENull()
            Me(Me.tabletbl_DISPATCH.PICKUP_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_STATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_STATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_STATENull()
            Me(Me.tabletbl_DISPATCH.PICKUP_STATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_TIME_ACTUALNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_TIME_ACTUALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_TIME_ACTUALNull()
            Me(Me.tabletbl_DISPATCH.PICKUP_TIME_ACTUALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_TIME_ESTIMATEDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_TIME_ESTIMATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_TIME_ESTIMATEDNull()
            Me(Me.tabletbl_DISPATCH.PICKUP_TIME_ESTIMATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_TIME_REQUESTEDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_TIME_REQUESTEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_TIME_REQUESTEDNull()
            Me(Me.tabletbl_DISPATCH.PICKUP_TIME_REQUESTEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_ZIPNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PICKUP_ZIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_ZIPNull()
            Me(Me.tabletbl_DISPATCH.PICKUP_ZIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPO_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PO_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPO_NUMBERNull()
            Me(Me.tabletbl_DISPATCH.PO_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQUEUE_ORDER_CURRENTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.QUEUE_ORDER_CURRENTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQUEUE_ORDER_CURRENTNull()
            Me(Me.tabletbl_DISPATCH.QUEUE_ORDER_CURRENTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsQUEUE_ORDER_NEWNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.QUEUE_ORDER_NEWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetQUEUE_ORDER_NEWNull()
            Me(Me.tabletbl_DISPATCH.QUEUE_ORDER_NEWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTAX_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.TAX_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTAX_RATENull()
            Me(Me.tabletbl_DISPATCH.TAX_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTAL_DISTANCENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.TOTAL_DISTANCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTAL_DISTANCENull()
            Me(Me.tabletbl_DISPATCH.TOTAL_DISTANCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTRUCK_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.TRUCK_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTRUCK_NUMBERNull()
            Me(Me.tabletbl_DISPATCH.TRUCK_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_BODYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_BODYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_BODYNull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_BODYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_COLORNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_COLORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_COLORNull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_COLORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_DRIVER_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_DRIVER_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_DRIVER_NUMBERNull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_DRIVER_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_DRIVER_STATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_DRIVER_STATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_DRIVER_STATENull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_DRIVER_STATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_LICENSE_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_LICENSE_NUMBERNull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_LICENSE_STATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_STATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_LICENSE_STATENull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_STATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_LICENSE_TYPENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_LICENSE_TYPENull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_LICENSE_YEARNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_YEARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_LICENSE_YEARNull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_LICENSE_YEARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_MAKENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_MAKEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_MAKENull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_MAKEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_MODELNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_MODELColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_MODELNull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_MODELColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_VINNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_VINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_VINNull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_VINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVEHICLE_YEARNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.VEHICLE_YEARColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVEHICLE_YEARNull()
            Me(Me.tabletbl_DISPATCH.VEHICLE_YEARColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsACCT_REFERENCENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.ACCT_REFERENCEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetACCT_REFERENCENull()
            Me(Me.tabletbl_DISPATCH.ACCT_REFERENCEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDEPT_RECORDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.DEPT_RECORDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDEPT_RECORDNull()
            Me(Me.tabletbl_DISPATCH.DEPT_RECORDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPD_CODENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.PD_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPD_CODENull()
            Me(Me.tabletbl_DISPATCH.PD_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREASON_CODENull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.REASON_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREASON_CODENull()
            Me(Me.tabletbl_DISPATCH.REASON_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZONE_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.ZONE_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZONE_NUMBERNull()
            Me(Me.tabletbl_DISPATCH.ZONE_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsODOMETER_ENDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.ODOMETER_ENDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetODOMETER_ENDNull()
            Me(Me.tabletbl_DISPATCH.ODOMETER_ENDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsODOMETER_STARTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_DISPATCH.ODOMETER_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetODOMETER_STARTNull()
            Me(Me.tabletbl_DISPATCH.ODOMETER_STARTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_DISPATCHRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_DISPATCHRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As tbl_DISPATCHRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As tbl_DISPATCHRow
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
