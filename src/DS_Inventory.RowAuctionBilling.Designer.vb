Option Strict Off
Option Explicit On

Partial Public Class DS_Inventory
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_INFODataTable
        Inherits Global.System.Data.TypedTableBase(Of qry_IMPOUND_INFORow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeqry_IMPOUND_INFORow(ByVal row As qry_IMPOUND_INFORow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_Inventory = New DS_Inventory()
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
            attribute2.FixedValue = "qry_IMPOUND_INFODataTable"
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
    Partial Public Class qry_IMPOUND_INFORow
        Inherits Global.System.Data.DataRow
        
        Private tableqry_IMPOUND_INFO As qry_IMPOUND_INFODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqry_IMPOUND_INFO = CType(Me.Table,qry_IMPOUND_INFODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ABANDONED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.ABANDONEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ABANDONED' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.ABANDONEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_DAILY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AGENCY_DAILY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_DAILY_RATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AGENCY_DAILY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_HOURLY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AGENCY_HOURLY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_HOURLY_RATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AGENCY_HOURLY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AGENCY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AGENCY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AGENT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENT_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AGENT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_ADVERTISED() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_ADVERTISEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_ADVERTISED' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_ADVERTISEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_DATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_DRIVER_LICENSE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_DRIVER_LICENSEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_DRIVER_LICENSE' in table 'qry_IMPOUND_INFO' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_DRIVER_LICENSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_CITY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_PHONE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_STATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_STREET() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_STREETColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_STREET' in table 'qry_IMPOUND_INFO' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_STREETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUTHORIZED_AGENT() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUTHORIZED_AGENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTHORIZED_AGENT' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUTHORIZED_AGENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AVR_RETURNED() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AVR_RETURNEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AVR_RETURNED' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AVR_RETURNEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_ADDRESS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BILLING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BILLING_ADDRESS' in table 'qry_IMPOUND_INFO' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BILLING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BILLING_CITY' in table 'qry_IMPOUND_INFO' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BILLING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BILLING_STATE' in table 'qry_IMPOUND_INFO' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BILLING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BILLING_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_CITY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_FAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_FAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_FAX' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_FAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_MAILING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_ADDRESS' in table 'qry_IMPOUND_INFO' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_MAILING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_CITY' in table 'qry_IMPOUND_INFO' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_MAILING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_STATE' in table 'qry_IMPOUND_INFO' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_MAILING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_PHONE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_PHONEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
