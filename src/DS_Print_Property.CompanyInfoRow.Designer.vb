Option Strict Off
Option Explicit On

Partial Public Class DS_Print_Property
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_PROPERTYDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_PROPERTYRow)
        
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
            Dim ds As DS_Print_Property = New DS_Print_Property()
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAILING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.MAILING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAILING_ZIP' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.MAILING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MILEAGE_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.MILEAGE_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MILEAGE_RATE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.MILEAGE_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RTTO() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.RTTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RTTO' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.RTTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STREET_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.STREET_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STREET_ADDRESS' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.STREET_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STREET_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.STREET_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STREET_CITY' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.STREET_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STREET_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.STREET_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STREET_STATE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.STREET_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property STREET_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.STREET_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STREET_ZIP' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.STREET_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TAX_ID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.TAX_IDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TAX_ID' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.TAX_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TAX_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_COMPANY_INFO.TAX_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TAX_RATE' in table 'tbl_COMPANY_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_COMPANY_INFO.TAX_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAUCTION_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_COMPANY_INFO.AUCTION_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAUCTION_ADDRESSNull()
            Me(Me.tabletbl_COMPANY_INFO.AUCTION_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAUCTION_CITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_COMPANY_INFO.AUCTION_CITYColumn)
        End Function
        
    End Class
    
End Class
