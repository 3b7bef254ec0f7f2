Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_PAYMENTS_IMPOUND_TOTALRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_DATE' in table 'qry_PAYMENTS_IMPOUND_TOTAL' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_BASE_AMOUNT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_BASE_AMOUNTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_BASE_AMOUNT' in table 'qry_PAYMENTS_IMPOUND_TOTAL' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_BASE_AMOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_TAX_PAID() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_TAX_PAIDColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_TAX_PAID' in table 'qry_PAYMENTS_IMPOUND_TOTAL' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_TAX_PAIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENTS_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENTS_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENTS_TOTAL' in table 'qry_PAYMENTS_IMPOUND_TOTAL' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENTS_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_CASH() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CASHColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_CASH' in table 'qry_PAYMENTS_IMPOUND_TOTAL' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CASHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_CHECK() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CHECKColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_CHECK' in table 'qry_PAYMENTS_IMPOUND_TOTAL' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CHECKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_CREDIT_CARD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CREDIT_CARDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_CREDIT_CARD' in table 'qry_PAYMENTS_IMPOUND_TOTAL' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CREDIT_CARDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsINVOICE_NUMBERNull() As Boolean
            Return Me.IsNull(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.INVOICE_NUMBERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetINVOICE_NUMBERNull()
            Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.INVOICE_NUMBERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPAYMENT_DATENull() As Boolean
            Return Me.IsNull(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPAYMENT_DATENull()
            Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPAYMENT_BASE_AMOUNTNull() As Boolean
            Return Me.IsNull(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_BASE_AMOUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPAYMENT_BASE_AMOUNTNull()
            Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_BASE_AMOUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPAYMENT_TAX_PAIDNull() As Boolean
            Return Me.IsNull(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_TAX_PAIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPAYMENT_TAX_PAIDNull()
            Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_TAX_PAIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPAYMENTS_TOTALNull() As Boolean
            Return Me.IsNull(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENTS_TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPAYMENTS_TOTALNull()
            Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENTS_TOTALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPAYMENT_CASHNull() As Boolean
            Return Me.IsNull(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CASHColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPAYMENT_CASHNull()
            Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CASHColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPAYMENT_CHECKNull() As Boolean
            Return Me.IsNull(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CHECKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPAYMENT_CHECKNull()
            Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CHECKColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPAYMENT_CREDIT_CARDNull() As Boolean
            Return Me.IsNull(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CREDIT_CARDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPAYMENT_CREDIT_CARDNull()
            Me(Me.tableqry_PAYMENTS_IMPOUND_TOTAL.PAYMENT_CREDIT_CARDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qry_IMPOUND_PRINT_DATARow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqry_IMPOUND_PRINT_DATA = CType(Me.Table,qry_IMPOUND_PRINT_DATADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ABANDONED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.ABANDONEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ABANDONED' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.ABANDONEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_ADDRESS' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_CITY' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_DAILY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_DAILY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_DAILY_RATE' in table 'qry_IMPOUND_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_DAILY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_HOURLY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_HOURLY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_HOURLY_RATE' in table 'qry_IMPOUND_PRINT_DATA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_HOURLY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_NAME' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_PHONE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENT_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENT_ADDRESS' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENT_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENT_CITY' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENT_NAME' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENT_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENT_PHONE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENT_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENT_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENT_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENT_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENT_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_ADDRESS' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_ADVERTISED() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_ADVERTISEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_ADVERTISED' in table 'qry_IMPOUND_PRINT_DATA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_ADVERTISEDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
