' Holds a typed DataSet with one table, tbl_LIEN_IN, together with that table's typed table, row
' and row-event classes. The table has an auto-incrementing integer key IN_ID and thirteen date,
' Boolean and string columns. The DataSet creates the table in InitClass, and each column is held
' in a field of the table class. InitVars binds those fields again by name whenever the schema is
' rebuilt by deserialization, XML reading or cloning. The row class reads and writes its values
' through these fields, so they must be bound before any row property is used. Row changes pass
' through the table's overridden On* methods, which raise typed events carrying a
' tbl_LIEN_INRowChangeEvent. Two shared schema methods describe the DataSet and the table to XML
' serialization, and each adds the DataSet schema to a schema set only when no byte-identical copy
' is already there.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS_tbl_LIEN_IN"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DS_tbl_LIEN_IN
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed reference to the table held in the base Tables collection. InitClass sets it and
    ''' InitVars refreshes it, and it is Nothing whenever no table of that name is present.
    ''' </summary>
    Private tabletbl_LIEN_IN As tbl_LIEN_INDataTable
    
    ''' <summary>
    ''' Backs the overridden SchemaSerializationMode property. It starts at IncludeSchema, InitClass
    ''' sets it to the same value, and Clone copies it to the new instance.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds an empty DataSet with its one table. InitClass runs between BeginInit and EndInit so
    ''' the schema is set up as a single initialization. The SchemaChanged handler is attached only
    ''' after InitClass has added the table, and from then on removing a table or relation rebinds
    ''' the cached table field.
    ''' </summary>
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
        ' The False argument stops the base from building the schema itself; the branches below do
        ' that, depending on how the data was written.
        MyBase.New(info, context, false)
        ' Binary form: the base has already restored the tables, so only the DataSet field is
        ' rebound. InitVars is passed False to skip the table's own InitVars, because the table's
        ' deserialization constructor already binds its column fields.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' XML form: the schema travels as a string stored under the XmlSchema key of the
        ' serialization info.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is first read into a plain DataSet, so a typed table can
        ' take the place of its plain table before the columns are merged in.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tbl_LIEN_IN")) Is Nothing) Then
                ' The typed table built here copies only table-level settings and has no columns
                ' yet; the Merge below supplies them. If the schema has no table of this name, no
                ' table is added and InitVars later leaves the field Nothing.
                MyBase.Tables.Add(New tbl_LIEN_INDataTable(ds.Tables("tbl_LIEN_IN")))
            End If
            ' DataSet-level settings are copied from the schema before merging, so the merged
            ' content takes on the same name, prefix, namespace, locale, case rule and constraint
            ' setting.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' A Merge with preserveChanges False and MissingSchemaAction.Add brings in the columns
            ' and constraints the typed table lacks. InitVars then binds the table field and its
            ' column fields to the merged result.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Otherwise the schema string is read straight into this DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Rows are loaded only after the schema is in place, because the data can fill only
        ' columns that already exist.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, so the schema building above never triggers
        ' SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Returns the cached field rather than looking the table up, so the value is current only
    ''' after InitClass or InitVars has run. It returns Nothing once the table has been removed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_LIEN_IN() As tbl_LIEN_INDataTable
        Get
            Return Me.tabletbl_LIEN_IN
        End Get
    End Property
    
    ''' <summary>
    ''' The value is kept in a private field, so what InitClass or Clone sets is exactly what
    ''' serialization reads back through this property.
    ''' </summary>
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
    
    ''' <summary>
    ''' Hidden from designer serialization. It returns the base collection unchanged; the typed
    ''' table itself is reached through the tbl_LIEN_IN property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Returns the base collection. The schema defines no relations, so it stays empty unless a
    ''' caller adds to it, and any removal from it triggers SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Override through which the base asks for the typed schema to be built on an instance. It
    ''' repeats the constructor's InitClass inside BeginInit and EndInit but attaches no
    ''' SchemaChanged handler.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base clone copies the schema into a new instance of this class, but its cached table
    ''' field is not filled in. InitVars therefore binds it and the table's column fields. The
    ''' serialization mode is copied by hand because it lives in a private field the base does not
    ''' copy.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DS_tbl_LIEN_IN = CType(MyBase.Clone,DS_tbl_LIEN_IN)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps the designer from writing out the Tables collection, since InitClass
    ''' recreates the table.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning False keeps the designer from writing out the Relations collection, which this
    ''' schema never fills.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads this DataSet back from XML through the XmlSerializer path. Under IncludeSchema it
    ''' follows the same import as the deserialization constructor: a typed table replaces the plain
    ''' one, DataSet settings are copied, Merge fills in columns and rows, and InitVars rebinds.
    ''' Otherwise ReadXml reads into the existing schema and InitVars rebinds afterwards.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the table the constructor created; otherwise adding the typed table
            ' below under the same name would throw a duplicate-name error.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Unlike the deserialization constructor, this plain DataSet receives the data as well
            ' as the schema, so the Merge below also brings in the rows.
            ds.ReadXml(reader)
            If (Not (ds.Tables("tbl_LIEN_IN")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_LIEN_INDataTable(ds.Tables("tbl_LIEN_IN")))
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
            ' Without an embedded schema, the XML is read against the table InitClass already
            ' built, and InitVars refreshes the cached fields afterwards.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Produces the DataSet's schema as an XmlSchema object by writing it to a memory stream and
    ''' parsing it back. Both schema provider methods rely on it to get the schema they register.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Writing leaves the stream positioned at its end. Rewinding to 0 is required, or the
        ' reader would find no content to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Binds the table field and, through the table, all of its column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks the table up by name. The CType yields Nothing when no such table exists, and throws
    ''' InvalidCastException if a table of that name is not the typed class. initTable is False only
    ''' on the binary deserialization path, where the table has already bound its own columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletbl_LIEN_IN = CType(MyBase.Tables("tbl_LIEN_IN"),tbl_LIEN_INDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_LIEN_IN) Is Nothing) Then
                Me.tabletbl_LIEN_IN.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the DataSet's name, prefix, namespace and rules, then creates the typed table, whose
    ''' constructor adds every column, and adds it to Tables. Setting EnforceConstraints to True
    ''' keeps the unique key on IN_ID checked as rows are added or edited.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DS_tbl_LIEN_IN"
        Me.Prefix = ""
        ' This namespace also decides which schemas the two schema provider methods treat as the
        ' same target namespace when they search the schema set.
        Me.Namespace = "http://www.tempuri.org/DS_tbl_LIEN_IN.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbl_LIEN_IN = New tbl_LIEN_INDataTable()
        MyBase.Tables.Add(Me.tabletbl_LIEN_IN)
    End Sub
    
    ''' <summary>
    ''' Follows the component-model ShouldSerialize naming for the tbl_LIEN_IN property. Returning
    ''' False keeps the designer from serializing that property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_LIEN_IN() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Shared handler for changes to both the Tables and the Relations collections. Only a Remove
    ''' runs InitVars, so removing the table leaves the cached field Nothing instead of pointing at
    ''' a detached table. Adds are ignored because InitClass and the import paths bind the field
    ''' themselves.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Named in the class's XmlSchemaProvider attribute, so XmlSerializer calls it to describe this
    ''' type. It builds a complex type that accepts any element in the DataSet's namespace. It also
    ''' makes sure the DataSet's full schema is present in the schema set xs, and returns the same
    ''' type whether or not it had to add that schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A temporary instance supplies both the namespace and the serialized schema.
        Dim ds As DS_tbl_LIEN_IN = New DS_tbl_LIEN_IN()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' xs may already hold schemas for this target namespace. Each is compared byte for byte
        ' with this DataSet's schema, and adding is skipped when an identical one is found.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' s1 receives this schema's bytes once. s2 is emptied with SetLength(0) and
                ' refilled for each candidate, so no bytes are left over from the previous
                ' candidate.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of different lengths cannot match, so the byte loop runs only when
                    ' the lengths are equal.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Advances both streams together until s1 is used up or a pair of bytes
                        ' differ. Example: two 120-byte schemas that differ at byte 40. Reading
                        ' byte 40 moves Position to 41 and the loop stops; 41 is not 120, so that
                        ' candidate is passed over.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Position equal to Length means the comparison ran to the end of s1, so
                        ' the registered copy is reused and nothing is added.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' Both streams are closed whether the search returns early, finishes or throws.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when xs has no schema for the namespace or when none of its schemas matched.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the table's four typed row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub tbl_LIEN_INRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_LIEN_INRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tbl_LIEN_INDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_LIEN_INRow)
        
        ''' <summary>
        ''' Cached DataColumn references, one for each of the fourteen columns. InitClass creates
        ''' them, InitVars binds them again by name after deserialization or cloning, and the typed
        ''' row properties read through them.
        ''' </summary>
        Private columnIN_AUCTION_NOTIFY_DATE As Global.System.Data.DataColumn
        
        Private columnIN_BMV_OWNER_INFO_DATE As Global.System.Data.DataColumn
        
        Private columnIN_BMV_RESPONSE_DATE As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The only column with key rules: InitClass makes it auto-increment, non-null, unique and
        ''' the primary key.
        ''' </summary>
        Private columnIN_ID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The only String column; apart from IN_ID, every other column holds a Date or a Boolean.
        ''' </summary>
        Private columnIN_INVOICE_NUMBER As Global.System.Data.DataColumn
        
        Private columnIN_NO_IN_RECORD As Global.System.Data.DataColumn
        
        Private columnIN_NO_OTHER_RECORD As Global.System.Data.DataColumn
        
        Private columnIN_OWNER_NOTIFY_DATE As Global.System.Data.DataColumn
        
        Private columnIN_POLICE_CHECK As Global.System.Data.DataColumn
        
        Private columnIN_POLICE_CHECK_DATE As Global.System.Data.DataColumn
        
        Private columnIN_PUB_AFFIDAVIT As Global.System.Data.DataColumn
        
        Private columnIN_PUB_AFFIDAVIT_DATE As Global.System.Data.DataColumn
        
        Private columnIN_SEARCH_OTHER As Global.System.Data.DataColumn
        
        Private columnIN_SEARCH_OTHER_DATE As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates a standalone table with all fourteen columns. TableName is set before InitClass,
        ''' so the table carries its name from the start.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_LIEN_IN"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Creates a typed table with no columns that mirrors the settings of a plain table read
        ''' from a schema. The DataSet import paths merge the columns in afterwards. table must
        ''' belong to a DataSet, because its settings are compared with that DataSet's settings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the plain table overrode
            ' its DataSet's value. A table that merely inherited them therefore goes on inheriting
            ' from whichever DataSet it joins. Locales are compared by their string names.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied in every case.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base restores the columns and rows from the serialization info, and InitVars then
        ''' binds the column fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each of these column properties returns one cached field. The row class indexes through
        ''' them, so they return Nothing until InitClass or InitVars has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_AUCTION_NOTIFY_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_AUCTION_NOTIFY_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_BMV_OWNER_INFO_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_BMV_OWNER_INFO_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_BMV_RESPONSE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_BMV_RESPONSE_DATE
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the primary key column that FindByIN_ID searches on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_INVOICE_NUMBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_NO_IN_RECORDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_NO_IN_RECORD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_NO_OTHER_RECORDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_NO_OTHER_RECORD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_OWNER_NOTIFY_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_OWNER_NOTIFY_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_POLICE_CHECKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_POLICE_CHECK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_POLICE_CHECK_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_POLICE_CHECK_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_PUB_AFFIDAVITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_PUB_AFFIDAVIT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_PUB_AFFIDAVIT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_PUB_AFFIDAVIT_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_SEARCH_OTHERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_SEARCH_OTHER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IN_SEARCH_OTHER_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_SEARCH_OTHER_DATE
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted that have not yet been
        ''' accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at the given position in Rows order. An index outside 0 to Count - 1
        ''' throws from the Rows indexer.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_LIEN_INRow
            Get
                Return CType(Me.Rows(index),tbl_LIEN_INRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised only from OnRowChanging, after the base handling, and before a change is
        ''' committed.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_LIEN_INRowChanging As tbl_LIEN_INRowChangeEventHandler
        
        ''' <summary>
        ''' Raised only from OnRowChanged, once a row has been added, changed or committed.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_LIEN_INRowChanged As tbl_LIEN_INRowChangeEventHandler
        
        ''' <summary>
        ''' Raised only from OnRowDeleting, before a row is marked Deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_LIEN_INRowDeleting As tbl_LIEN_INRowChangeEventHandler
        
        ''' <summary>
        ''' Raised only from OnRowDeleted, after a row has been marked Deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_LIEN_INRowDeleted As tbl_LIEN_INRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row created earlier by Newtbl_LIEN_INRow. Key and constraint checks happen during
        ''' this add, so a duplicate IN_ID fails here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_LIEN_INRow(ByVal row As tbl_LIEN_INRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and adds a row in a single call. Values are placed by column position, so
        ''' the array below must follow the order in which InitClass created the columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_LIEN_INRow( _
                    ByVal IN_AUCTION_NOTIFY_DATE As Date,  _
                    ByVal IN_BMV_OWNER_INFO_DATE As Date,  _
                    ByVal IN_BMV_RESPONSE_DATE As Date,  _
                    ByVal IN_INVOICE_NUMBER As String,  _
                    ByVal IN_NO_IN_RECORD As Boolean,  _
                    ByVal IN_NO_OTHER_RECORD As Boolean,  _
                    ByVal IN_OWNER_NOTIFY_DATE As Date,  _
                    ByVal IN_POLICE_CHECK As Boolean,  _
                    ByVal IN_POLICE_CHECK_DATE As Date,  _
                    ByVal IN_PUB_AFFIDAVIT As Boolean,  _
                    ByVal IN_PUB_AFFIDAVIT_DATE As Date,  _
                    ByVal IN_SEARCH_OTHER As Boolean,  _
                    ByVal IN_SEARCH_OTHER_DATE As Date) As tbl_LIEN_INRow
            Dim rowtbl_LIEN_INRow As tbl_LIEN_INRow = CType(Me.NewRow,tbl_LIEN_INRow)
            ' Holds fourteen entries, and index 3 is IN_ID. It is left Nothing so the row keeps
            ' its auto-increment value; with the default seed 0 and step 1, a new table gives
            ' IN_ID 0 on the first call and 1 on the second. The Date and Boolean parameters
            ' cannot carry DBNull, so clear such a column with its Set...Null method after the
            ' add.
            Dim columnValuesArray() As Object = New Object() {IN_AUCTION_NOTIFY_DATE, IN_BMV_OWNER_INFO_DATE, IN_BMV_RESPONSE_DATE, Nothing, IN_INVOICE_NUMBER, IN_NO_IN_RECORD, IN_NO_OTHER_RECORD, IN_OWNER_NOTIFY_DATE, IN_POLICE_CHECK, IN_POLICE_CHECK_DATE, IN_PUB_AFFIDAVIT, IN_PUB_AFFIDAVIT_DATE, IN_SEARCH_OTHER, IN_SEARCH_OTHER_DATE}
            rowtbl_LIEN_INRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_LIEN_INRow)
            Return rowtbl_LIEN_INRow
        End Function
        
        ''' <summary>
        ''' Looks a row up through the primary key defined in InitClass, and returns Nothing when no
        ''' row has that IN_ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIN_ID(ByVal IN_ID As Integer) As tbl_LIEN_INRow
            Return CType(Me.Rows.Find(New Object() {IN_ID}),tbl_LIEN_INRow)
        End Function
        
        ''' <summary>
        ''' The base clone copies the columns into a fresh typed instance, but its cached column
        ''' fields are empty until InitVars binds them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_LIEN_INDataTable = CType(MyBase.Clone,tbl_LIEN_INDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets the base create an empty instance of this typed class while cloning, which is why
        ''' Clone's cast back to tbl_LIEN_INDataTable holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_LIEN_INDataTable()
        End Function
        
        ''' <summary>
        ''' Binds each field by column name. A name missing from Columns leaves its field Nothing,
        ''' and the matching row property and column property can then not reach that column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIN_AUCTION_NOTIFY_DATE = MyBase.Columns("IN_AUCTION_NOTIFY_DATE")
            Me.columnIN_BMV_OWNER_INFO_DATE = MyBase.Columns("IN_BMV_OWNER_INFO_DATE")
            Me.columnIN_BMV_RESPONSE_DATE = MyBase.Columns("IN_BMV_RESPONSE_DATE")
            Me.columnIN_ID = MyBase.Columns("IN_ID")
            Me.columnIN_INVOICE_NUMBER = MyBase.Columns("IN_INVOICE_NUMBER")
            Me.columnIN_NO_IN_RECORD = MyBase.Columns("IN_NO_IN_RECORD")
            Me.columnIN_NO_OTHER_RECORD = MyBase.Columns("IN_NO_OTHER_RECORD")
            Me.columnIN_OWNER_NOTIFY_DATE = MyBase.Columns("IN_OWNER_NOTIFY_DATE")
            Me.columnIN_POLICE_CHECK = MyBase.Columns("IN_POLICE_CHECK")
            Me.columnIN_POLICE_CHECK_DATE = MyBase.Columns("IN_POLICE_CHECK_DATE")
            Me.columnIN_PUB_AFFIDAVIT = MyBase.Columns("IN_PUB_AFFIDAVIT")
            Me.columnIN_PUB_AFFIDAVIT_DATE = MyBase.Columns("IN_PUB_AFFIDAVIT_DATE")
            Me.columnIN_SEARCH_OTHER = MyBase.Columns("IN_SEARCH_OTHER")
            Me.columnIN_SEARCH_OTHER_DATE = MyBase.Columns("IN_SEARCH_OTHER_DATE")
        End Sub
        
        ''' <summary>
        ''' Creates the columns in the fixed order the value array of Addtbl_LIEN_INRow relies on,
        ''' then sets the key rules on IN_ID. Every column is element-mapped, so XML writes each
        ''' value as a child element rather than an attribute.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIN_AUCTION_NOTIFY_DATE = New Global.System.Data.DataColumn("IN_AUCTION_NOTIFY_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_AUCTION_NOTIFY_DATE)
            Me.columnIN_BMV_OWNER_INFO_DATE = New Global.System.Data.DataColumn("IN_BMV_OWNER_INFO_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_BMV_OWNER_INFO_DATE)
            Me.columnIN_BMV_RESPONSE_DATE = New Global.System.Data.DataColumn("IN_BMV_RESPONSE_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_BMV_RESPONSE_DATE)
            Me.columnIN_ID = New Global.System.Data.DataColumn("IN_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_ID)
            Me.columnIN_INVOICE_NUMBER = New Global.System.Data.DataColumn("IN_INVOICE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_INVOICE_NUMBER)
            Me.columnIN_NO_IN_RECORD = New Global.System.Data.DataColumn("IN_NO_IN_RECORD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_NO_IN_RECORD)
            Me.columnIN_NO_OTHER_RECORD = New Global.System.Data.DataColumn("IN_NO_OTHER_RECORD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_NO_OTHER_RECORD)
            Me.columnIN_OWNER_NOTIFY_DATE = New Global.System.Data.DataColumn("IN_OWNER_NOTIFY_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_OWNER_NOTIFY_DATE)
            Me.columnIN_POLICE_CHECK = New Global.System.Data.DataColumn("IN_POLICE_CHECK", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_POLICE_CHECK)
            Me.columnIN_POLICE_CHECK_DATE = New Global.System.Data.DataColumn("IN_POLICE_CHECK_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_POLICE_CHECK_DATE)
            Me.columnIN_PUB_AFFIDAVIT = New Global.System.Data.DataColumn("IN_PUB_AFFIDAVIT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_PUB_AFFIDAVIT)
            Me.columnIN_PUB_AFFIDAVIT_DATE = New Global.System.Data.DataColumn("IN_PUB_AFFIDAVIT_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_PUB_AFFIDAVIT_DATE)
            Me.columnIN_SEARCH_OTHER = New Global.System.Data.DataColumn("IN_SEARCH_OTHER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_SEARCH_OTHER)
            Me.columnIN_SEARCH_OTHER_DATE = New Global.System.Data.DataColumn("IN_SEARCH_OTHER_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_SEARCH_OTHER_DATE)
            ' The True argument makes Constraint1 the table's primary key as well as a unique
            ' constraint, which Rows.Find in FindByIN_ID requires.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIN_ID}, true))
            ' AutoIncrement fills in IN_ID on new rows. AllowDBNull False means the value can
            ' never be DBNull, which is why the IN_ID row property has no DBNull handling.
            Me.columnIN_ID.AutoIncrement = true
            Me.columnIN_ID.AllowDBNull = false
            Me.columnIN_ID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row carrying this table's schema, defaults and next auto-increment
        ''' IN_ID. It joins the table only when passed to Addtbl_LIEN_INRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_LIEN_INRow() As tbl_LIEN_INRow
            Return CType(Me.NewRow,tbl_LIEN_INRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this, so every row the table creates is a tbl_LIEN_INRow. That is
        ''' what makes the casts in Item, Newtbl_LIEN_INRow and the event overrides succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_LIEN_INRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base which row class this table produces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_LIEN_INRow)
        End Function
        
        ''' <summary>
        ''' Base handling runs first. The typed event is then raised with the row cast to the typed
        ''' class and the same action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_LIEN_INRowChanged(Me, New tbl_LIEN_INRowChangeEvent(CType(e.Row,tbl_LIEN_INRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Same order as OnRowChanged: the base runs first, so handlers of the base RowChanging
        ''' event see the change before typed handlers do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_LIEN_INRowChanging(Me, New tbl_LIEN_INRowChangeEvent(CType(e.Row,tbl_LIEN_INRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raises the typed deleted event after the base handling; the row is by then in the
        ''' Deleted state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_LIEN_INRowDeleted(Me, New tbl_LIEN_INRowChangeEvent(CType(e.Row,tbl_LIEN_INRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raises the typed deleting event after the base handling, before the row's state changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_LIEN_INRowDeleting(Me, New tbl_LIEN_INRowChangeEvent(CType(e.Row,tbl_LIEN_INRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table at once instead of marking it Deleted. A
        ''' later database update therefore never sees it as a deletion; rows that must be reported
        ''' as deleted need the row's Delete instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_LIEN_INRow(ByVal row As tbl_LIEN_INRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' XmlSerializer entry point for the table on its own, named in its XmlSchemaProvider
        ''' attribute. The returned complex type allows optional schema content followed by one
        ''' diffgram, and fixes two attributes that name the DataSet namespace and the table class.
        ''' The DataSet's schema is added to xs under the same byte-compare rule as
        ''' GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_tbl_LIEN_IN = New DS_tbl_LIEN_IN()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 and MaxOccurs Decimal.MaxValue allow any number of schema elements,
            ' including none, validated laxly.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram element must appear exactly once, as MaxOccurs keeps its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed values tie the serialized table to this DataSet's namespace and to the
            ' table class name.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbl_LIEN_INDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same reuse check as in GetTypedDataSetSchema: an identical schema already in xs is
            ' reused rather than added a second time.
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
                            
                            ' Stops at the end of s1 or at the first pair of bytes that differ;
                            ' only a run to the end counts as a match below.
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
            ' Reached when no registered schema for the namespace matched, so this one is added.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class tbl_LIEN_INRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning typed table, cached once at construction. Every property reaches its column
        ''' through this field.
        ''' </summary>
        Private tabletbl_LIEN_IN As tbl_LIEN_INDataTable
        
        ''' <summary>
        ''' Called only through the table's NewRowFromBuilder. Me.Table is already set by the base
        ''' constructor, and the cast holds because only tbl_LIEN_INDataTable creates these rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_LIEN_IN = CType(Me.Table,tbl_LIEN_INDataTable)
        End Sub
        
        ''' <summary>
        ''' Casting a DBNull value to Date throws InvalidCastException. That exception is rethrown
        ''' as a StrongTypingException naming the column, so callers should check
        ''' IsIN_AUCTION_NOTIFY_DATENull first. Every nullable column property below follows the
        ''' same pattern.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_AUCTION_NOTIFY_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_AUCTION_NOTIFY_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_AUCTION_NOTIFY_DATE' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the column indexer checks the value against the column type and
                ' raises the table's changing and changed events.
                Me(Me.tabletbl_LIEN_IN.IN_AUCTION_NOTIFY_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_BMV_OWNER_INFO_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_BMV_OWNER_INFO_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_BMV_OWNER_INFO_DATE' in table 'tbl_LIEN_IN' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_BMV_OWNER_INFO_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_BMV_RESPONSE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_BMV_RESPONSE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_BMV_RESPONSE_DATE' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_BMV_RESPONSE_DATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' There is no DBNull handling here because the column forbids DBNull. A value written
        ''' through the setter must still be unique, or the primary key constraint throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_ID() As Integer
            Get
                Return CType(Me(Me.tabletbl_LIEN_IN.IN_IDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_IDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored string unchanged; this class applies no trimming or length rule.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_INVOICE_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_INVOICE_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_INVOICE_NUMBER' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_INVOICE_NUMBERColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading DBNull here throws StrongTypingException just as the date columns do, so a null
        ''' flag is neither True nor False to callers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_NO_IN_RECORD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_NO_IN_RECORDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_NO_IN_RECORD' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_NO_IN_RECORDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_NO_OTHER_RECORD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_NO_OTHER_RECORDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_NO_OTHER_RECORD' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_NO_OTHER_RECORDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_OWNER_NOTIFY_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_OWNER_NOTIFY_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_OWNER_NOTIFY_DATE' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_OWNER_NOTIFY_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_POLICE_CHECK() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_POLICE_CHECKColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_POLICE_CHECK' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_POLICE_CHECKColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing in this class keeps this date consistent with the IN_POLICE_CHECK flag; each is
        ''' set and cleared on its own.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_POLICE_CHECK_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_POLICE_CHECK_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_POLICE_CHECK_DATE' in table 'tbl_LIEN_IN' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_POLICE_CHECK_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_PUB_AFFIDAVIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_PUB_AFFIDAVITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_PUB_AFFIDAVIT' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_PUB_AFFIDAVITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_PUB_AFFIDAVIT_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_PUB_AFFIDAVIT_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_PUB_AFFIDAVIT_DATE' in table 'tbl_LIEN_IN' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_PUB_AFFIDAVIT_DATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other flags, it can be DBNull independently of its companion date column
        ''' IN_SEARCH_OTHER_DATE.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_SEARCH_OTHER() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_SEARCH_OTHERColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_SEARCH_OTHER' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_SEARCH_OTHERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_SEARCH_OTHER_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_SEARCH_OTHER_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_SEARCH_OTHER_DATE' in table 'tbl_LIEN_IN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_IN.IN_SEARCH_OTHER_DATEColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests for DBNull without casting, so it is the check to make before reading
        ''' IN_AUCTION_NOTIFY_DATE.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_AUCTION_NOTIFY_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_AUCTION_NOTIFY_DATEColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull, which the typed setter cannot do because it only accepts a Date, and
        ''' raises the same change events as any other write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_AUCTION_NOTIFY_DATENull()
            Me(Me.tabletbl_LIEN_IN.IN_AUCTION_NOTIFY_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_BMV_OWNER_INFO_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_BMV_OWNER_INFO_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_BMV_OWNER_INFO_DATENull()
            Me(Me.tabletbl_LIEN_IN.IN_BMV_OWNER_INFO_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_BMV_RESPONSE_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_BMV_RESPONSE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_BMV_RESPONSE_DATENull()
            Me(Me.tabletbl_LIEN_IN.IN_BMV_RESPONSE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True for DBNull. An empty string is a stored value and returns False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_INVOICE_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_INVOICE_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_INVOICE_NUMBERNull()
            Me(Me.tabletbl_LIEN_IN.IN_INVOICE_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_NO_IN_RECORDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_NO_IN_RECORDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_NO_IN_RECORDNull()
            Me(Me.tabletbl_LIEN_IN.IN_NO_IN_RECORDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_NO_OTHER_RECORDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_NO_OTHER_RECORDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_NO_OTHER_RECORDNull()
            Me(Me.tabletbl_LIEN_IN.IN_NO_OTHER_RECORDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_OWNER_NOTIFY_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_OWNER_NOTIFY_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_OWNER_NOTIFY_DATENull()
            Me(Me.tabletbl_LIEN_IN.IN_OWNER_NOTIFY_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True only for DBNull; a stored False returns False, so a null flag and a false
        ''' flag stay distinguishable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_POLICE_CHECKNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_POLICE_CHECKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_POLICE_CHECKNull()
            Me(Me.tabletbl_LIEN_IN.IN_POLICE_CHECKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_POLICE_CHECK_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_POLICE_CHECK_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_POLICE_CHECK_DATENull()
            Me(Me.tabletbl_LIEN_IN.IN_POLICE_CHECK_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_PUB_AFFIDAVITNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_PUB_AFFIDAVITColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_PUB_AFFIDAVITNull()
            Me(Me.tabletbl_LIEN_IN.IN_PUB_AFFIDAVITColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_PUB_AFFIDAVIT_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_PUB_AFFIDAVIT_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_PUB_AFFIDAVIT_DATENull()
            Me(Me.tabletbl_LIEN_IN.IN_PUB_AFFIDAVIT_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_SEARCH_OTHERNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_SEARCH_OTHERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_SEARCH_OTHERNull()
            Me(Me.tabletbl_LIEN_IN.IN_SEARCH_OTHERColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks the last of the nullable columns; IN_ID has no Is...Null method because it cannot
        ''' hold DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIN_SEARCH_OTHER_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_SEARCH_OTHER_DATEColumn)
        End Function
        
        ''' <summary>
        ''' Like every Set...Null method here, writes Convert.DBNull through the column indexer so
        ''' the change is tracked and raised like any other write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_SEARCH_OTHER_DATENull()
            Me(Me.tabletbl_LIEN_IN.IN_SEARCH_OTHER_DATEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_LIEN_INRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the change concerns. For the deleted event, the row is in the Deleted state, and
        ''' reading its current values throws.
        ''' </summary>
        Private eventRow As tbl_LIEN_INRow
        
        ''' <summary>
        ''' The DataRowAction passed on unchanged from the base event arguments, such as Add, Change
        ''' or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by the table's four On* overrides with the row cast to the typed class and the
        ''' base event's action; the values never change afterwards.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As tbl_LIEN_INRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As tbl_LIEN_INRow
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
