Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_BILLINGDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_BILLINGRow)
        
        Private columnBILLING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnBILLING_BASE As Global.System.Data.DataColumn
        
        Private columnBILLING_BILLING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnBILLING_BILLING_CITY As Global.System.Data.DataColumn
        
        Private columnBILLING_BILLING_STATE As Global.System.Data.DataColumn
        
        Private columnBILLING_BILLING_ZIP As Global.System.Data.DataColumn
        
        Private columnBILLING_CITY As Global.System.Data.DataColumn
        
        Private columnBILLING_CODE As Global.System.Data.DataColumn
        
        Private columnBILLING_FAX As Global.System.Data.DataColumn
        
        Private columnBILLING_MAILING_ADDRESS As Global.System.Data.DataColumn
        
        Private columnBILLING_MAILING_CITY As Global.System.Data.DataColumn
        
        Private columnBILLING_MAILING_STATE As Global.System.Data.DataColumn
        
        Private columnBILLING_MAILING_ZIP As Global.System.Data.DataColumn
        
        Private columnBILLING_METHOD As Global.System.Data.DataColumn
        
        Private columnBILLING_NAME As Global.System.Data.DataColumn
        
        Private columnBILLING_PHONE As Global.System.Data.DataColumn
        
        Private columnBILLING_RATE As Global.System.Data.DataColumn
        
        Private columnBILLING_STATE As Global.System.Data.DataColumn
        
        Private columnBILLING_ZIP As Global.System.Data.DataColumn
        
        Private columnINACTIVE As Global.System.Data.DataColumn
        
        Private columnBILLING_COMMENTS As Global.System.Data.DataColumn
        
        Private columnBILLING_COMPANY As Global.System.Data.DataColumn
        
        Private columnBILLING_DISCOUNT As Global.System.Data.DataColumn
        
        Private columnBILLING_DROP_RATE As Global.System.Data.DataColumn
        
        Private columnBILLING_EMAIL As Global.System.Data.DataColumn
        
        Private columnBILLING_PICKUP_RATE As Global.System.Data.DataColumn
        
        Private columnBILLING_SPID As Global.System.Data.DataColumn
        
        Private columnBILLING_ACCT_REP As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_BILLINGRowChanging As tbl_BILLINGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_BILLINGRowChanged As tbl_BILLINGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_BILLINGRowDeleting As tbl_BILLINGRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_BILLINGRowDeleted As tbl_BILLINGRowChangeEventHandler
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_BILLINGRow
            Get
                Return CType(Me.Rows(index),tbl_BILLINGRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_BILLINGRow(ByVal row As tbl_BILLINGRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_BILLINGRow( _
                    ByVal BILLING_ADDRESS As String,  _
                    ByVal BILLING_BASE As Decimal,  _
                    ByVal BILLING_BILLING_ADDRESS As String,  _
                    ByVal BILLING_BILLING_CITY As String,  _
                    ByVal BILLING_BILLING_STATE As String,  _
                    ByVal BILLING_BILLING_ZIP As String,  _
                    ByVal BILLING_CITY As String,  _
                    ByVal BILLING_CODE As String,  _
                    ByVal BILLING_FAX As String,  _
                    ByVal BILLING_MAILING_ADDRESS As String,  _
                    ByVal BILLING_MAILING_CITY As String,  _
                    ByVal BILLING_MAILING_STATE As String,  _
                    ByVal BILLING_MAILING_ZIP As String,  _
                    ByVal BILLING_METHOD As String,  _
                    ByVal BILLING_NAME As String,  _
                    ByVal BILLING_PHONE As String,  _
                    ByVal BILLING_RATE As Decimal,  _
                    ByVal BILLING_STATE As String,  _
                    ByVal BILLING_ZIP As String,  _
                    ByVal INACTIVE As Boolean,  _
                    ByVal BILLING_COMMENTS As String,  _
                    ByVal BILLING_COMPANY As String,  _
                    ByVal BILLING_DISCOUNT As Double,  _
                    ByVal BILLING_DROP_RATE As Decimal,  _
                    ByVal BILLING_EMAIL As String,  _
                    ByVal BILLING_PICKUP_RATE As Decimal,  _
                    ByVal BILLING_SPID As String,  _
                    ByVal BILLING_ACCT_REP As String) As tbl_BILLINGRow
            Dim rowtbl_BILLINGRow As tbl_BILLINGRow = CType(Me.NewRow,tbl_BILLINGRow)
            Dim columnValuesArray() As Object = New Object() {BILLING_ADDRESS, BILLING_BASE, BILLING_BILLING_ADDRESS, BILLING_BILLING_CITY, BILLING_BILLING_STATE, BILLING_BILLING_ZIP, BILLING_CITY, BILLING_CODE, BILLING_FAX, BILLING_MAILING_ADDRESS, BILLING_MAILING_CITY, BILLING_MAILING_STATE, BILLING_MAILING_ZIP, BILLING_METHOD, BILLING_NAME, BILLING_PHONE, BILLING_RATE, BILLING_STATE, BILLING_ZIP, INACTIVE, BILLING_COMMENTS, BILLING_COMPANY, BILLING_DISCOUNT, BILLING_DROP_RATE, BILLING_EMAIL, BILLING_PICKUP_RATE, BILLING_SPID, BILLING_ACCT_REP}
            rowtbl_BILLINGRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_BILLINGRow)
            Return rowtbl_BILLINGRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByBILLING_CODE(ByVal BILLING_CODE As String) As tbl_BILLINGRow
            Return CType(Me.Rows.Find(New Object() {BILLING_CODE}),tbl_BILLINGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_BILLINGDataTable = CType(MyBase.Clone,tbl_BILLINGDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_BILLINGDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBILLING_ADDRESS = MyBase.Columns("BILLING_ADDRESS")
            Me.columnBILLING_BASE = MyBase.Columns("BILLING_BASE")
            Me.columnBILLING_BILLING_ADDRESS = MyBase.Columns("BILLING_BILLING_ADDRESS")
            Me.columnBILLING_BILLING_CITY = MyBase.Columns("BILLING_BILLING_CITY")
            Me.columnBILLING_BILLING_STATE = MyBase.Columns("BILLING_BILLING_STATE")
            Me.columnBILLING_BILLING_ZIP = MyBase.Columns("BILLING_BILLING_ZIP")
            Me.columnBILLING_CITY = MyBase.Columns("BILLING_CITY")
            Me.columnBILLING_CODE = MyBase.Columns("BILLING_CODE")
            Me.columnBILLING_FAX = MyBase.Columns("BILLING_FAX")
            Me.columnBILLING_MAILING_ADDRESS = MyBase.Columns("BILLING_MAILING_ADDRESS")
            Me.columnBILLING_MAILING_CITY = MyBase.Columns("BILLING_MAILING_CITY")
            Me.columnBILLING_MAILING_STATE = MyBase.Columns("BILLING_MAILING_STATE")
            Me.columnBILLING_MAILING_ZIP = MyBase.Columns("BILLING_MAILING_ZIP")
            Me.columnBILLING_METHOD = MyBase.Columns("BILLING_METHOD")
            Me.columnBILLING_NAME = MyBase.Columns("BILLING_NAME")
            Me.columnBILLING_PHONE = MyBase.Columns("BILLING_PHONE")
            Me.columnBILLING_RATE = MyBase.Columns("BILLING_RATE")
            Me.columnBILLING_STATE = MyBase.Columns("BILLING_STATE")
            Me.columnBILLING_ZIP = MyBase.Columns("BILLING_ZIP")
            Me.columnINACTIVE = MyBase.Columns("INACTIVE")
            Me.columnBILLING_COMMENTS = MyBase.Columns("BILLING_COMMENTS")
            Me.columnBILLING_COMPANY = MyBase.Columns("BILLING_COMPANY")
            Me.columnBILLING_DISCOUNT = MyBase.Columns("BILLING_DISCOUNT")
            Me.columnBILLING_DROP_RATE = MyBase.Columns("BILLING_DROP_RATE")
            Me.columnBILLING_EMAIL = MyBase.Columns("BILLING_EMAIL")
            Me.columnBILLING_PICKUP_RATE = MyBase.Columns("BILLING_PICKUP_RATE")
            Me.columnBILLING_SPID = MyBase.Columns("BILLING_SPID")
            Me.columnBILLING_ACCT_REP = MyBase.Columns("BILLING_ACCT_REP")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBILLING_ADDRESS = New Global.System.Data.DataColumn("BILLING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_ADDRESS)
            Me.columnBILLING_BASE = New Global.System.Data.DataColumn("BILLING_BASE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BASE)
            Me.columnBILLING_BILLING_ADDRESS = New Global.System.Data.DataColumn("BILLING_BILLING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BILLING_ADDRESS)
            Me.columnBILLING_BILLING_CITY = New Global.System.Data.DataColumn("BILLING_BILLING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BILLING_CITY)
            Me.columnBILLING_BILLING_STATE = New Global.System.Data.DataColumn("BILLING_BILLING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BILLING_STATE)
            Me.columnBILLING_BILLING_ZIP = New Global.System.Data.DataColumn("BILLING_BILLING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_BILLING_ZIP)
            Me.columnBILLING_CITY = New Global.System.Data.DataColumn("BILLING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_CITY)
            Me.columnBILLING_CODE = New Global.System.Data.DataColumn("BILLING_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_CODE)
            Me.columnBILLING_FAX = New Global.System.Data.DataColumn("BILLING_FAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_FAX)
            Me.columnBILLING_MAILING_ADDRESS = New Global.System.Data.DataColumn("BILLING_MAILING_ADDRESS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_MAILING_ADDRESS)
            Me.columnBILLING_MAILING_CITY = New Global.System.Data.DataColumn("BILLING_MAILING_CITY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_MAILING_CITY)
            Me.columnBILLING_MAILING_STATE = New Global.System.Data.DataColumn("BILLING_MAILING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_MAILING_STATE)
            Me.columnBILLING_MAILING_ZIP = New Global.System.Data.DataColumn("BILLING_MAILING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_MAILING_ZIP)
            Me.columnBILLING_METHOD = New Global.System.Data.DataColumn("BILLING_METHOD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_METHOD)
            Me.columnBILLING_NAME = New Global.System.Data.DataColumn("BILLING_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_NAME)
            Me.columnBILLING_PHONE = New Global.System.Data.DataColumn("BILLING_PHONE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_PHONE)
            Me.columnBILLING_RATE = New Global.System.Data.DataColumn("BILLING_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_RATE)
            Me.columnBILLING_STATE = New Global.System.Data.DataColumn("BILLING_STATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_STATE)
            Me.columnBILLING_ZIP = New Global.System.Data.DataColumn("BILLING_ZIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_ZIP)
            Me.columnINACTIVE = New Global.System.Data.DataColumn("INACTIVE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINACTIVE)
            Me.columnBILLING_COMMENTS = New Global.System.Data.DataColumn("BILLING_COMMENTS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_COMMENTS)
            Me.columnBILLING_COMPANY = New Global.System.Data.DataColumn("BILLING_COMPANY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_COMPANY)
            Me.columnBILLING_DISCOUNT = New Global.System.Data.DataColumn("BILLING_DISCOUNT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_DISCOUNT)
            Me.columnBILLING_DROP_RATE = New Global.System.Data.DataColumn("BILLING_DROP_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_DROP_RATE)
            Me.columnBILLING_EMAIL = New Global.System.Data.DataColumn("BILLING_EMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_EMAIL)
            Me.columnBILLING_PICKUP_RATE = New Global.System.Data.DataColumn("BILLING_PICKUP_RATE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_PICKUP_RATE)
            Me.columnBILLING_SPID = New Global.System.Data.DataColumn("BILLING_SPID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_SPID)
            Me.columnBILLING_ACCT_REP = New Global.System.Data.DataColumn("BILLING_ACCT_REP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILLING_ACCT_REP)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnBILLING_CODE}, true))
            Me.columnBILLING_CODE.AllowDBNull = false
            Me.columnBILLING_CODE.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_BILLINGRow() As tbl_BILLINGRow
            Return CType(Me.NewRow,tbl_BILLINGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_BILLINGRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_BILLINGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_BILLINGRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_BILLINGRowChanged(Me, New tbl_BILLINGRowChangeEvent(CType(e.Row,tbl_BILLINGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_BILLINGRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_BILLINGRowChanging(Me, New tbl_BILLINGRowChangeEvent(CType(e.Row,tbl_BILLINGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_BILLINGRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_BILLINGRowDeleted(Me, New tbl_BILLINGRowChangeEvent(CType(e.Row,tbl_BILLINGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_BILLINGRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_BILLINGRowDeleting(Me, New tbl_BILLINGRowChangeEvent(CType(e.Row,tbl_BILLINGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_BILLINGRow(ByVal row As tbl_BILLINGRow)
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
            attribute2.FixedValue = "tbl_BILLINGDataTable"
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
    
End Class
