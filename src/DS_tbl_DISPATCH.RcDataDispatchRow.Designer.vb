Option Strict Off
Option Explicit On

Partial Public Class DS_tbl_DISPATCH
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_RC_DATADataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_RC_DATARow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub Addtbl_RC_DATARow(ByVal row As tbl_RC_DATARow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function Addtbl_RC_DATARow(ByVal RC_DATA_ACCT_REFERENCE As String, ByVal RC_DATA_DEPT_RECORD As String, ByVal RC_DATA_DSP_CALL As String, ByVal RC_DATA_IMP_INVOICE As String, ByVal RC_DATA_PD_CODE As String, ByVal RC_DATA_REASON_CODE As String, ByVal RC_DATA_STD_INVOICE As String, ByVal RC_DATA_ZONE_NUMBER As String, ByVal RC_DATA_COLLECTION_DATE As Date, ByVal RC_DATA_COLLECTION_READY As Boolean) As tbl_RC_DATARow
            Dim rowtbl_RC_DATARow As tbl_RC_DATARow = CType(Me.NewRow, tbl_RC_DATARow)
            Dim columnValuesArray() As Object = New Object() {RC_DATA_ACCT_REFERENCE, RC_DATA_DEPT_RECORD, RC_DATA_DSP_CALL, Nothing, RC_DATA_IMP_INVOICE, RC_DATA_PD_CODE, RC_DATA_REASON_CODE, RC_DATA_STD_INVOICE, RC_DATA_ZONE_NUMBER, RC_DATA_COLLECTION_DATE, RC_DATA_COLLECTION_READY}
            rowtbl_RC_DATARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_RC_DATARow)
            Return rowtbl_RC_DATARow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RC_DATADataTable = CType(MyBase.Clone, tbl_RC_DATADataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RC_DATADataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnRC_DATA_ACCT_REFERENCE = MyBase.Columns("RC_DATA_ACCT_REFERENCE")
            Me.columnRC_DATA_DEPT_RECORD = MyBase.Columns("RC_DATA_DEPT_RECORD")
            Me.columnRC_DATA_DSP_CALL = MyBase.Columns("RC_DATA_DSP_CALL")
            Me.columnRC_DATA_ID = MyBase.Columns("RC_DATA_ID")
            Me.columnRC_DATA_IMP_INVOICE = MyBase.Columns("RC_DATA_IMP_INVOICE")
            Me.columnRC_DATA_PD_CODE = MyBase.Columns("RC_DATA_PD_CODE")
            Me.columnRC_DATA_REASON_CODE = MyBase.Columns("RC_DATA_REASON_CODE")
            Me.columnRC_DATA_STD_INVOICE = MyBase.Columns("RC_DATA_STD_INVOICE")
            Me.columnRC_DATA_ZONE_NUMBER = MyBase.Columns("RC_DATA_ZONE_NUMBER")
            Me.columnRC_DATA_COLLECTION_DATE = MyBase.Columns("RC_DATA_COLLECTION_DATE")
            Me.columnRC_DATA_COLLECTION_READY = MyBase.Columns("RC_DATA_COLLECTION_READY")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnRC_DATA_ACCT_REFERENCE = New Global.System.Data.DataColumn("RC_DATA_ACCT_REFERENCE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_ACCT_REFERENCE)
            Me.columnRC_DATA_DEPT_RECORD = New Global.System.Data.DataColumn("RC_DATA_DEPT_RECORD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_DEPT_RECORD)
            Me.columnRC_DATA_DSP_CALL = New Global.System.Data.DataColumn("RC_DATA_DSP_CALL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_DSP_CALL)
            Me.columnRC_DATA_ID = New Global.System.Data.DataColumn("RC_DATA_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_ID)
            Me.columnRC_DATA_IMP_INVOICE = New Global.System.Data.DataColumn("RC_DATA_IMP_INVOICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_IMP_INVOICE)
            Me.columnRC_DATA_PD_CODE = New Global.System.Data.DataColumn("RC_DATA_PD_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_PD_CODE)
            Me.columnRC_DATA_REASON_CODE = New Global.System.Data.DataColumn("RC_DATA_REASON_CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_REASON_CODE)
            Me.columnRC_DATA_STD_INVOICE = New Global.System.Data.DataColumn("RC_DATA_STD_INVOICE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_STD_INVOICE)
            Me.columnRC_DATA_ZONE_NUMBER = New Global.System.Data.DataColumn("RC_DATA_ZONE_NUMBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_ZONE_NUMBER)
            Me.columnRC_DATA_COLLECTION_DATE = New Global.System.Data.DataColumn("RC_DATA_COLLECTION_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_COLLECTION_DATE)
            Me.columnRC_DATA_COLLECTION_READY = New Global.System.Data.DataColumn("RC_DATA_COLLECTION_READY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRC_DATA_COLLECTION_READY)
            Me.columnRC_DATA_ID.AutoIncrement = True
            Me.columnRC_DATA_ID.AllowDBNull = False
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Newtbl_RC_DATARow() As tbl_RC_DATARow
            Return CType(Me.NewRow, tbl_RC_DATARow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_RC_DATARow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_RC_DATARow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_RC_DATARowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_RC_DATARowChanged(Me, New tbl_RC_DATARowChangeEvent(CType(e.Row, tbl_RC_DATARow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_RC_DATARowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_RC_DATARowChanging(Me, New tbl_RC_DATARowChangeEvent(CType(e.Row, tbl_RC_DATARow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_RC_DATARowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_RC_DATARowDeleted(Me, New tbl_RC_DATARowChangeEvent(CType(e.Row, tbl_RC_DATARow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_RC_DATARowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_RC_DATARowDeleting(Me, New tbl_RC_DATARowChangeEvent(CType(e.Row, tbl_RC_DATARow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Removetbl_RC_DATARow(ByVal row As tbl_RC_DATARow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS_tbl_DISPATCH = New DS_tbl_DISPATCH()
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
            attribute2.FixedValue = "tbl_RC_DATADataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_DISPATCH = CType(Me.Table, tbl_DISPATCHDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BASE_RATE() As Decimal
            Get
                Try
                    Return CType(Me(Me.tabletbl_DISPATCH.BASE_RATEColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BASE_RATE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tabletbl_DISPATCH.BASE_RATEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_NAME() As String
            Get
                Try
                    Return CType(Me(Me.tabletbl_DISPATCH.BILLING_NAMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_NAME' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletbl_DISPATCH.BILLING_NAMEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CALL_NUMBER() As String
            Get
                Return CType(Me(Me.tabletbl_DISPATCH.CALL_NUMBERColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tabletbl_DISPATCH.CALL_NUMBERColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CALL_TIME() As Date
            Get
                Try
                    Return CType(Me(Me.tabletbl_DISPATCH.CALL_TIMEColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CALL_TIME' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tabletbl_DISPATCH.CALL_TIMEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property COMMENTS() As String
            Get
                Try
                    Return CType(Me(Me.tabletbl_DISPATCH.COMMENTSColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMMENTS' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletbl_DISPATCH.COMMENTSColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property COMPANY_NAME() As String
            Get
                Try
                    Return CType(Me(Me.tabletbl_DISPATCH.COMPANY_NAMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_NAME' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletbl_DISPATCH.COMPANY_NAMEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CONTACT_NAME() As String
            Get
                Try
                    Return CType(Me(Me.tabletbl_DISPATCH.CONTACT_NAMEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONTACT_NAME' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletbl_DISPATCH.CONTACT_NAMEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CONTACT_PHONE() As String
            Get
                Try
                    Return CType(Me(Me.tabletbl_DISPATCH.CONTACT_PHONEColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONTACT_PHONE' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletbl_DISPATCH.CONTACT_PHONEColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CURRENT_STATUS() As String
            Get
                Try
                    Return CType(Me(Me.tabletbl_DISPATCH.CURRENT_STATUSColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CURRENT_STATUS' in table 'tbl_DISPATCH' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tabletbl_DISPATCH.CURRENT_STATUSColumn) = value
            End Set
        End Property

    End Class

End Class
