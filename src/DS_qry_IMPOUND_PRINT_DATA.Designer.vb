Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_qry_IMPOUND_PRINT_DATA"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DS_qry_IMPOUND_PRINT_DATA
    Inherits Global.System.Data.DataSet
    
    Private tableqry_IMPOUND_PRINT_DATA As qry_IMPOUND_PRINT_DATADataTable
    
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
            If (Not (ds.Tables("qry_IMPOUND_PRINT_DATA")) Is Nothing) Then
                MyBase.Tables.Add(New qry_IMPOUND_PRINT_DATADataTable(ds.Tables("qry_IMPOUND_PRINT_DATA")))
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
    Public ReadOnly Property qry_IMPOUND_PRINT_DATA() As qry_IMPOUND_PRINT_DATADataTable
        Get
            Return Me.tableqry_IMPOUND_PRINT_DATA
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
        Dim cln As DS_qry_IMPOUND_PRINT_DATA = CType(MyBase.Clone,DS_qry_IMPOUND_PRINT_DATA)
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
            If (Not (ds.Tables("qry_IMPOUND_PRINT_DATA")) Is Nothing) Then
                MyBase.Tables.Add(New qry_IMPOUND_PRINT_DATADataTable(ds.Tables("qry_IMPOUND_PRINT_DATA")))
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
        Me.tableqry_IMPOUND_PRINT_DATA = CType(MyBase.Tables("qry_IMPOUND_PRINT_DATA"),qry_IMPOUND_PRINT_DATADataTable)
        If (initTable = true) Then
            If (Not (Me.tableqry_IMPOUND_PRINT_DATA) Is Nothing) Then
                Me.tableqry_IMPOUND_PRINT_DATA.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_qry_IMPOUND_PRINT_DATA"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DS_qry_IMPOUND_PRINT_DATA.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableqry_IMPOUND_PRINT_DATA = New qry_IMPOUND_PRINT_DATADataTable()
        MyBase.Tables.Add(Me.tableqry_IMPOUND_PRINT_DATA)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeqry_IMPOUND_PRINT_DATA() As Boolean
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
        Dim ds As DS_qry_IMPOUND_PRINT_DATA = New DS_qry_IMPOUND_PRINT_DATA()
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
    Partial Public Class qry_IMPOUND_PRINT_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_IMPOUND_PRINT_DATARow)
        
        Private columnABANDONED As Global.System.Data.DataColumn
        
        Private columnAGENCY_ADDRESS As Global.System.Data.DataColumn
        
        Private columnAGENCY_CITY As Global.System.Data.DataColumn
        
        Private columnAGENCY_DAILY_RATE As Global.System.Data.DataColumn
        
        Private columnAGENCY_HOURLY_RATE As Global.System.Data.DataColumn
        
        Private columnAGENCY_NAME As Global.System.Data.DataColumn
        
        Private columnAGENCY_PHONE As Global.System.Data.DataColumn
        
        Private columnAGENCY_STATE As Global.System.Data.DataColumn
        
        Private columnAGENCY_ZIP As Global.System.Data.DataColumn
        
        Private columnAGENT_ADDRESS As Global.System.Data.DataColumn
        
        Private columnAGENT_CITY As Global.System.Data.DataColumn
        
        Private columnAGENT_NAME As Global.System.Data.DataColumn
        
        Private columnAGENT_PHONE As Global.System.Data.DataColumn
        
        Private columnAGENT_STATE As Global.System.Data.DataColumn
        
        Private columnAGENT_ZIP As Global.System.Data.DataColumn
        
        Private columnAUCTION_ADDRESS As Global.System.Data.DataColumn
        
        Private columnAUCTION_ADVERTISED As Global.System.Data.DataColumn
        
        Private columnAUCTION_CITY As Global.System.Data.DataColumn
        
        Private columnAUCTION_DATE As Global.System.Data.DataColumn
        
        Private columnAUCTION_DRIVER_LICENSE As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_CITY As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_PHONE As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_STATE As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_STREET As Global.System.Data.DataColumn
        
        Private columnAUCTION_NAME_ZIP As Global.System.Data.DataColumn
        
        Private columnAUCTION_STATE As Global.System.Data.DataColumn
        
        Private columnAUCTION_TIME As Global.System.Data.DataColumn
        
        Private columnAUCTION_ZIP As Global.System.Data.DataColumn
        
        Private columnAUTHORIZED_AGENT As Global.System.Data.DataColumn
        
        Private columnAVR_PRINT_DATE As Global.System.Data.DataColumn
        
        Private columnAVR_RETURNED As Global.System.Data.DataColumn
        
        Private columnBASE_RATE As Global.System.Data.DataColumn
        
        Private columnBILLING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnBILLING_CITY As Global.System.Data.DataColumn
        
        Private columnBILLING_NAME As Global.System.Data.DataColumn
        
        Private columnBILLING_PHONE As Global.System.Data.DataColumn
        
        Private columnBILLING_STATE As Global.System.Data.DataColumn
        
        Private columnBILLING_ZIP As Global.System.Data.DataColumn
        
        Private columnCALL_NUMBER As Global.System.Data.DataColumn
        
        Private columnCERTIFIED_MAIL As Global.System.Data.DataColumn
        
        Private columnCOLLECTIONS As Global.System.Data.DataColumn
        
        Private columnCOMMENTS As Global.System.Data.DataColumn
        
        Private columnCOMPANY_COUNTY As Global.System.Data.DataColumn
        
        Private columnCOMPANY_FAX As Global.System.Data.DataColumn
        
        Private columnCOMPANY_NAME As Global.System.Data.DataColumn
        
        Private columnCOMPANY_PHONE As Global.System.Data.DataColumn
        
        Private columnCOMPANY_STATE As Global.System.Data.DataColumn
        
        Private columnCOURT_ADDRESS As Global.System.Data.DataColumn
        
        Private columnCOURT_CITY As Global.System.Data.DataColumn
        
        Private columnCOURT_NAME As Global.System.Data.DataColumn
        
        Private columnCOURT_PHONE As Global.System.Data.DataColumn
        
        Private columnCOURT_STATE As Global.System.Data.DataColumn
        
        Private columnCOURT_ZIP As Global.System.Data.DataColumn
        
        Private columnDROP_DISTANCE As Global.System.Data.DataColumn
        
        Private columnDROP_RATE As Global.System.Data.DataColumn
        
        Private columnEMPLOYEE_NAME As Global.System.Data.DataColumn
        
        Private columnHOLD_TIME As Global.System.Data.DataColumn
        
        Private columnIMPOUND_END As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC_CITY As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC_ST_ADD As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC_STATE As Global.System.Data.DataColumn
        
        Private columnIMPOUND_LOC_ZIP As Global.System.Data.DataColumn
        
        Private columnIMPOUND_START As Global.System.Data.DataColumn
        
        Private columnINCIDENT_NUMBER As Global.System.Data.DataColumn
        
        Private columnINFRACTION_NUMBER As Global.System.Data.DataColumn
        
        Private columnINVOICE_NUMBER As Global.System.Data.DataColumn
        
        Private columnLO_ADDRESS As Global.System.Data.DataColumn
        
        Private columnLO_CITY As Global.System.Data.DataColumn
        
        Private columnLO_NAME As Global.System.Data.DataColumn
        
        Private columnLO_PHONE As Global.System.Data.DataColumn
        
        Private columnLO_STATE As Global.System.Data.DataColumn
        
        Private columnLO_ZIP As Global.System.Data.DataColumn
        
        Private columnMAILING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnMAILING_CITY As Global.System.Data.DataColumn
        
        Private columnMAILING_STATE As Global.System.Data.DataColumn
        
        Private columnMAILING_ZIP As Global.System.Data.DataColumn
        
        Private columnMILEAGE_RATE As Global.System.Data.DataColumn
        
        Private columnNO_STORAGE_LIMIT As Global.System.Data.DataColumn
        
        Private columnNOCAS_PRINT_DATE As Global.System.Data.DataColumn
        
        Private columnNOI_PRINT_DATE As Global.System.Data.DataColumn
        
        Private columnOFFICER_BADGE As Global.System.Data.DataColumn
        
        Private columnOFFICER_NAME As Global.System.Data.DataColumn
        
        Private columnPAYMENT_BASE_AMOUNT As Global.System.Data.DataColumn
        
        Private columnPAYMENT_DEPOSIT As Global.System.Data.DataColumn
        
        Private columnPAYMENT_TAX_PAID As Global.System.Data.DataColumn
        
        Private columnPAYMENTS_TOTAL As Global.System.Data.DataColumn
        
        Private columnPICKUP_DISTANCE As Global.System.Data.DataColumn
        
        Private columnPICKUP_RATE As Global.System.Data.DataColumn
        
        Private columnPO_NUMBER As Global.System.Data.DataColumn
        
        Private columnPRINT_AVR As Global.System.Data.DataColumn
        
        Private columnPRINT_NOCAS As Global.System.Data.DataColumn
        
        Private columnPRINT_NOI As Global.System.Data.DataColumn
        
        Private columnPRIVATE_TOW As Global.System.Data.DataColumn
        
        Private columnRELEASE_ALIAS As Global.System.Data.DataColumn
        
        Private columnRELEASE_DATE As Global.System.Data.DataColumn
        
        Private columnRELEASE_DRIVER_LICENSE As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_CITY As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_PHONE As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_STATE As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_STREET As Global.System.Data.DataColumn
        
        Private columnRELEASE_NAME_ZIP As Global.System.Data.DataColumn
        
        Private columnREMOVE_INVENTORY As Global.System.Data.DataColumn
        
        Private columnREMOVE_STORAGE As Global.System.Data.DataColumn
        
        Private columnRFI As Global.System.Data.DataColumn
        
        Private columnRO_ADDRESS As Global.System.Data.DataColumn
        
        Private columnRO_CITY As Global.System.Data.DataColumn
        
        Private columnRO_NAME As Global.System.Data.DataColumn
        
        Private columnRO_PHONE As Global.System.Data.DataColumn
        
        Private columnRO_STATE As Global.System.Data.DataColumn
        
        Private columnRO_ZIP As Global.System.Data.DataColumn
        
        Private columnRTTO As Global.System.Data.DataColumn
        
        Private columnSALVAGE_VALUE As Global.System.Data.DataColumn
        
        Private columnSO_ADDRESS As Global.System.Data.DataColumn
        
        Private columnSO_CITY As Global.System.Data.DataColumn
        
        Private columnSO_NAME As Global.System.Data.DataColumn
        
        Private columnSO_PHONE As Global.System.Data.DataColumn
        
        Private columnSO_STATE As Global.System.Data.DataColumn
        
        Private columnSO_ZIP As Global.System.Data.DataColumn
        
        Private columnSTORAGE_LOT As Global.System.Data.DataColumn
        
        Private columnSTREET_ADDRESS As Global.System.Data.DataColumn
        
        Private columnSTREET_CITY As Global.System.Data.DataColumn
        
        Private columnSTREET_STATE As Global.System.Data.DataColumn
        
        Private columnSTREET_ZIP As Global.System.Data.DataColumn
        
        Private columnTAX_ID As Global.System.Data.DataColumn
        
        Private columnTAX_RATE As Global.System.Data.DataColumn
        
        Private columnTOTAL_ALL As Global.System.Data.DataColumn
        
        Private columnTOTAL_CHARGE As Global.System.Data.DataColumn
        
        Private columnTOTAL_TAX As Global.System.Data.DataColumn
        
        Private columnTRUCK_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_BODY As Global.System.Data.DataColumn
        
        Private columnVEHICLE_COLOR As Global.System.Data.DataColumn
        
        Private columnVEHICLE_DRIVER_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_DRIVER_STATE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_ENGINE_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_NUMBER As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_STATE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_TYPE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_LICENSE_YEAR As Global.System.Data.DataColumn
        
        Private columnVEHICLE_MAKE As Global.System.Data.DataColumn
        
        Private columnVEHICLE_MODEL As Global.System.Data.DataColumn
        
        Private columnVEHICLE_VIN As Global.System.Data.DataColumn
        
        Private columnVEHICLE_YEAR As Global.System.Data.DataColumn
        
        Private columnCOMMISSION As Global.System.Data.DataColumn
        
        Private columnJUNK As Global.System.Data.DataColumn
        
        Private columnCALL_TIME As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnDROP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ACTUAL As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_ESTIMATED As Global.System.Data.DataColumn
        
        Private columnPICKUP_TIME_REQUESTED As Global.System.Data.DataColumn
        
        Private columnODOMETER_END As Global.System.Data.DataColumn
        
        Private columnODOMETER_START As Global.System.Data.DataColumn
        
        Private columnAGENCY_FLAT As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qry_IMPOUND_PRINT_DATA"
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
        Public ReadOnly Property ABANDONEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnABANDONED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_DAILY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_DAILY_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_HOURLY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_HOURLY_RATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENCY_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENT_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_ADDRESS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENT_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_CITY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_NAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENT_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_PHONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENT_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_STATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AGENT_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_ZIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AUCTION_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_ADDRESS
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_PRINT_DATARowChanging As qry_IMPOUND_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_PRINT_DATARowChanged As qry_IMPOUND_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_PRINT_DATARowDeleting As qry_IMPOUND_PRINT_DATARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event qry_IMPOUND_PRINT_DATARowDeleted As qry_IMPOUND_PRINT_DATARowChangeEventHandler
        
    End Class
    
End Class
