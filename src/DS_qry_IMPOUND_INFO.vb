' Defines part of a strongly typed DataSet for the qry_IMPOUND_INFO result. It holds a table type
' that can remove its rows and describe itself as an XML schema, and a row type whose properties
' read and write each column through the table's column objects. Each row caches its owning typed
' table in its constructor, and every property reaches its column through that reference. Getters
' turn a failed cast, such as reading a DBNull cell, into a StrongTypingException that names the
' column, while setters store the value straight into the row. The schema method adds the
' DataSet's schema to a caller's XmlSchemaSet unless its byte comparison finds a copy already
' there.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.Data
Imports System.Windows.Forms

Partial Public Class DS_qry_IMPOUND_INFO
    Inherits DataSet

    Partial Public Class qry_IMPOUND_INFODataTable
        Inherits TypedTableBase(Of qry_IMPOUND_INFORow)

        ''' <summary>
        ''' Removes the row from the Rows collection at once instead of marking it Deleted as
        ''' DataRow.Delete does, so the row becomes detached and a data adapter update will not send
        ''' a delete for it; a row that does not belong to this table is rejected by the collection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Removeqry_IMPOUND_INFORow(ByVal row As qry_IMPOUND_INFORow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds the XML schema type that describes this table when it is serialized by itself: a
        ''' sequence of optional, unbounded content from the XML Schema namespace, then at least one
        ''' element from the DataSet diffgram namespace, plus two fixed attributes naming the
        ''' DataSet namespace and this table type. As a side effect it may register the whole
        ''' DataSet schema in the caller's set xs, which therefore must not be Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' A fresh, empty DataSet is created only to read its Namespace and its serializable
            ' schema; no rows are loaded into it.
            Dim ds As DS_qry_IMPOUND_INFO = New DS_qry_IMPOUND_INFO()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes the inline schema content optional
            ' and unbounded; Lax processing validates that content only where a schema for it is
            ' known.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Unlike the first wildcard, this one keeps the default MaxOccurs and requires
            ' MinOccurs 1, so the diffgram element must be present.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Both attributes carry fixed values, so a document that states a different namespace
            ' or table type name does not validate against this type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "qry_IMPOUND_INFODataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' Before adding the DataSet schema, the code checks whether xs already holds schemas
            ' for the same target namespace and looks among them for one whose serialized bytes
            ' equal dsSchema's, in which case adding it again is skipped.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' dsSchema is written into s1 once; each candidate is written into s2, and
                    ' s2.SetLength(0) first discards the previous candidate's bytes so they cannot
                    ' leak into the next comparison.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared before any bytes are read, so candidates of a
                        ' different size are skipped cheaply. For example, with s1 at 400 bytes, a
                        ' 390-byte candidate is passed over, while a 400-byte candidate is rewound
                        ' with s1 and compared from position 0.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' The loop body is empty; all the work is in the condition. Each test
                            ' reads one byte from each stream, and the loop ends at the first
                            ' differing pair or once s1 has been read to its end. ReadByte
                            ' advances both streams even on the pair that ends the loop, so with
                            ' 400-byte streams that differ at the byte read from position 10,
                            ' s1.Position stops at 11.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 is taken as a match: the type is returned at
                            ' once and xs is left unchanged. In the example above, position 11 is
                            ' less than 400, so the next candidate is tried.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The Finally block also runs on the early Return and on any exception from
                    ' Write, so both memory streams are closed on every path out of the Try.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the target namespace or when no candidate passed
            ' the comparison, so a set can end up holding more than one schema for this namespace.
            ' The same type object is returned either way; only the contents of xs differ.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qry_IMPOUND_INFORow
        Inherits DataRow

        ''' <summary>
        ''' The constructor is Friend and needs a DataRowBuilder, which the DataTable supplies when
        ''' it creates rows, for example through NewRow, so code outside the assembly cannot build a
        ''' row directly. The row caches its owning table as the typed table in
        ''' tableqry_IMPOUND_INFO; every property below gets its column object from that field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast succeeds only when the row's table is a qry_IMPOUND_INFODataTable; a row
            ' built for any other table type fails here with InvalidCastException.
            Me.tableqry_IMPOUND_INFO = CType(Me.Table, qry_IMPOUND_INFODataTable)
        End Sub


        ''' <summary>
        ''' The row indexer returns Object, and with Option Strict Off, CType converts it through
        ''' late-bound Visual Basic conversion. A cell holding DBNull.Value cannot become a Boolean,
        ''' so the read raises InvalidCastException. That exception is wrapped in a
        ''' StrongTypingException naming the column and table, with the original kept as the inner
        ''' exception.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ABANDONED() As Boolean
            Get
                ' Only InvalidCastException is translated; other failures from the indexer, such
                ' as reading a row that has been deleted, propagate unchanged.
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.ABANDONEDColumn), Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ABANDONED' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing through the indexer changes the row's current version. An Unchanged row
                ' becomes Modified, the table's column-change events fire, and the column's type
                ' and constraints decide whether the value is accepted.
                Me(Me.tableqry_IMPOUND_INFO.ABANDONEDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps the stored rate exact, so 12.50 comes back as 12.50 with no binary
        ''' rounding. A DBNull cell throws instead of yielding zero, so callers that want a default
        ''' must test the cell with DataRow.IsNull before reading.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AGENCY_DAILY_RATE() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AGENCY_DAILY_RATEColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AGENCY_DAILY_RATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AGENCY_DAILY_RATEColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This rate is read from its own column, separate from the daily rate; nothing in this row
        ''' derives one rate from the other or checks them against each other.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AGENCY_HOURLY_RATE() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AGENCY_HOURLY_RATEColumn), Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AGENCY_HOURLY_RATE' in table 'qry_IMPOUND_INFO' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AGENCY_HOURLY_RATEColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' For String columns the getter still throws on DBNull rather than returning Nothing or an
        ''' empty string, because Visual Basic's String conversion rejects DBNull.Value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AGENCY_NAME() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AGENCY_NAMEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AGENCY_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AGENCY_NAMEColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AGENT_NAME() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AGENT_NAMEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AGENT_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter neither trims nor validates the text; any length limit comes from the
                ' column's MaxLength, which the table enforces when the value is stored.
                Me(Me.tableqry_IMPOUND_INFO.AGENT_NAMEColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The cell is converted to a Visual Basic Date, which is System.DateTime. A DBNull cell
        ''' throws rather than returning the default Date value, so an unset date cannot be confused
        ''' with a real one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_ADVERTISED() As Date
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_ADVERTISEDColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_ADVERTISED' in table 'qry_IMPOUND_INFO' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                ' The full DateTime is stored, including its time of day; nothing here truncates
                ' it to a calendar date.
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_ADVERTISEDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Read independently of AUCTION_ADVERTISED; this row checks no ordering between the two
        ''' dates, so any such rule must be enforced by the caller.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_DATE() As Date
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_DATEColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_DATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_DATEColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_DRIVER_LICENSE() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_DRIVER_LICENSEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_DRIVER_LICENSE' in table 'qry_IMPOUND_INFO' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_DRIVER_LICENSEColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The AUCTION_NAME properties and the AUCTION_NAME_* properties that follow each map to
        ''' their own column. Reading one that is DBNull throws even when the others hold values, so
        ''' a partly filled address must be read column by column with a null test on each.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_NAME() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAMEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAMEColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_NAME_CITY() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_CITYColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_NAME_CITY' in table 'qry_IMPOUND_INFO' is DBNull" & _
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_CITYColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_NAME_PHONE() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_PHONEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_NAME_PHONE' in table 'qry_IMPOUND_INFO' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_PHONEColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_NAME_STATE() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_STATEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_NAME_STATE' in table 'qry_IMPOUND_INFO' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_STATEColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_NAME_STREET() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_STREETColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_NAME_STREET' in table 'qry_IMPOUND_INFO' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_STREETColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ZIP and phone values are typed as String, so they come back exactly as stored: "01234"
        ''' keeps its leading zero because no numeric conversion takes place.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUCTION_NAME_ZIP() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_ZIPColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUCTION_NAME_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUCTION_NAME_ZIPColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' AUTHORIZED_AGENT and AGENT_NAME read separate column objects, so assigning one leaves
        ''' the other's cell as it was.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AUTHORIZED_AGENT() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AUTHORIZED_AGENTColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AUTHORIZED_AGENT' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AUTHORIZED_AGENTColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property AVR_RETURNED() As Date
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.AVR_RETURNEDColumn), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AVR_RETURNED' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.AVR_RETURNEDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' BILLING_ADDRESS, the BILLING_BILLING_* group and the BILLING_MAILING_* group are
        ''' distinct columns. Setting one never copies into another, so code that fills an address
        ''' must set every column it needs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_ADDRESS() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_ADDRESSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_ADDRESS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_ADDRESSColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_BILLING_ADDRESS() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_ADDRESSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_BILLING_ADDRESS' in table 'qry_IMPOUND_INFO' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_ADDRESSColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_BILLING_CITY() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_CITYColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_BILLING_CITY' in table 'qry_IMPOUND_INFO' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_CITYColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_BILLING_STATE() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_STATEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_BILLING_STATE' in table 'qry_IMPOUND_INFO' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_STATEColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_BILLING_ZIP() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_ZIPColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_BILLING_ZIP' in table 'qry_IMPOUND_INFO' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_BILLING_ZIPColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_CITY() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_CITYColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_CITY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_CITYColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_FAX() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_FAXColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_FAX' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_FAXColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This mailing group is read the same way as the billing group above. A mix of null and
        ''' non-null cells across a group is allowed, and only the null ones throw when read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_MAILING_ADDRESS() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_ADDRESSColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_MAILING_ADDRESS' in table 'qry_IMPOUND_INFO' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_ADDRESSColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_MAILING_CITY() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_CITYColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_MAILING_CITY' in table 'qry_IMPOUND_INFO' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_CITYColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_MAILING_STATE() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_STATEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_MAILING_STATE' in table 'qry_IMPOUND_INFO' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_STATEColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_MAILING_ZIP() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_ZIPColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_MAILING_ZIP' in table 'qry_IMPOUND_INFO' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_MAILING_ZIPColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_NAME() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_NAMEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_NAMEColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Like every property here, it fetches its column object through the cached table
        ''' reference on each call. Removing or renaming the BILLING_PHONEColumn member of the table
        ''' would stop this property from compiling.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property BILLING_PHONE() As String
            Get
                Try
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_PHONEColumn), String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'BILLING_PHONE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                ' Because the getter throws on DBNull, a value written here can be read back
                ' safely only if it is not DBNull.Value. The indexer also accepts DBNull.Value,
                ' which clears the cell for this column.
                Me(Me.tableqry_IMPOUND_INFO.BILLING_PHONEColumn) = value
            End Set
        End Property

    End Class

End Class
