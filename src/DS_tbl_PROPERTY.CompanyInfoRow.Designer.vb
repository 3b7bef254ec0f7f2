Option Strict Off
Option Explicit On

Partial Public Class DS_tbl_PROPERTY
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
            If (Not (Me.tbl_PROPERTYRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_PROPERTYRowChanged(Me, New tbl_PROPERTYRowChangeEvent(CType(e.Row,tbl_PROPERTYRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_PROPERTYRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_PROPERTYRowChanging(Me, New tbl_PROPERTYRowChangeEvent(CType(e.Row,tbl_PROPERTYRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_PROPERTYRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_PROPERTYRowDeleted(Me, New tbl_PROPERTYRowChangeEvent(CType(e.Row,tbl_PROPERTYRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_PROPERTYRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_PROPERTYRowDeleting(Me, New tbl_PROPERTYRowChangeEvent(CType(e.Row,tbl_PROPERTYRow), e.Action))
            End If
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
            Dim ds As DS_tbl_PROPERTY = New DS_tbl_PROPERTY()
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
    Partial Public Class tbl_COMPANY_INFORow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_COMPANY_INFO As tbl_COMPANY_INFODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_COMPANY_INFO = CType(Me.Table,tbl_COMPANY_INFODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.AUCTION_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_ADDRESS' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.AUCTION_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.AUCTION_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_CITY' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.AUCTION_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.AUCTION_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_STATE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.AUCTION_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_TIME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.AUCTION_TIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_TIME' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.AUCTION_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.AUCTION_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_ZIP' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.AUCTION_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUTHORIZED_AGENT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.AUTHORIZED_AGENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTHORIZED_AGENT' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.AUTHORIZED_AGENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BASE_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.BASE_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BASE_RATE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.BASE_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_COUNTY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.COMPANY_COUNTYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_COUNTY' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.COMPANY_COUNTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_FAX() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.COMPANY_FAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_FAX' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.COMPANY_FAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_NAME() As String
            Get
                Return CType(Me(Me.tabletbl_COMPANY_INFO.COMPANY_NAMEColumn),String)
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.COMPANY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.COMPANY_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_PHONE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.COMPANY_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.COMPANY_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_STATE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.COMPANY_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FINANCE_CHARGE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.FINANCE_CHARGEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FINANCE_CHARGE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.FINANCE_CHARGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LATE_FEE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.LATE_FEEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LATE_FEE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.LATE_FEEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAILING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.MAILING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAILING_ADDRESS' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.MAILING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAILING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.MAILING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAILING_CITY' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.MAILING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAILING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.MAILING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAILING_STATE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.MAILING_STATEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
