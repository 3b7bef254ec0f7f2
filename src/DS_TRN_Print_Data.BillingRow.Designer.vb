Option Strict Off
Option Explicit On

Partial Public Class DS_TRN_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_TRANSPORT_PRINT_DATARow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_TIME_ESTIMATEDNull()
            Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_TIME_REQUESTEDNull() As Boolean
            Return Me.IsNull(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_TIME_REQUESTEDNull()
            Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsODOMETER_ENDNull() As Boolean
            Return Me.IsNull(Me.tableqry_TRANSPORT_PRINT_DATA.ODOMETER_ENDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetODOMETER_ENDNull()
            Me(Me.tableqry_TRANSPORT_PRINT_DATA.ODOMETER_ENDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsODOMETER_STARTNull() As Boolean
            Return Me.IsNull(Me.tableqry_TRANSPORT_PRINT_DATA.ODOMETER_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetODOMETER_STARTNull()
            Me(Me.tableqry_TRANSPORT_PRINT_DATA.ODOMETER_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIS_PAIDNull() As Boolean
            Return Me.IsNull(Me.tableqry_TRANSPORT_PRINT_DATA.IS_PAIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIS_PAIDNull()
            Me(Me.tableqry_TRANSPORT_PRINT_DATA.IS_PAIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class tbl_BILLINGRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_BILLING As tbl_BILLINGDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_BILLING = CType(Me.Table,tbl_BILLINGDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_ADDRESS' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BASE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_BASEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BASE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_BASEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BILLING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_BILLING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BILLING_ADDRESS' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_BILLING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BILLING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_BILLING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BILLING_CITY' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_BILLING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BILLING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_BILLING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BILLING_STATE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_BILLING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_BILLING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_BILLING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_BILLING_ZIP' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_BILLING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_CITY' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_CODE() As String
            Get
                Return CType(Me(Me.tabletbl_BILLING.BILLING_CODEColumn),String)
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_CODEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_FAX() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_FAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_FAX' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_FAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_MAILING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_MAILING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_ADDRESS' in table 'tbl_BILLING' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_MAILING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_MAILING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_MAILING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_CITY' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_MAILING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_MAILING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_MAILING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_STATE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_MAILING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_MAILING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_MAILING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_ZIP' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_MAILING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_METHOD() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_METHODColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_METHOD' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_METHODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_NAME' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_PHONE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_RATE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_STATE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_ZIP' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INACTIVE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.INACTIVEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INACTIVE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.INACTIVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_COMMENTS' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_COMMENTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_COMPANY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_COMPANYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_COMPANY' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_COMPANYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_DISCOUNT() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_DISCOUNTColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_DISCOUNT' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_DISCOUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_DROP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_DROP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_DROP_RATE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_DROP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_EMAIL' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_PICKUP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_PICKUP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_PICKUP_RATE' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_PICKUP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_SPID() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_SPIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_SPID' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_SPIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_ACCT_REP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_BILLING.BILLING_ACCT_REPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_ACCT_REP' in table 'tbl_BILLING' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_BILLING.BILLING_ACCT_REPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBILLING_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_BILLING.BILLING_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBILLING_ADDRESSNull()
            Me(Me.tabletbl_BILLING.BILLING_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBILLING_BASENull() As Boolean
            Return Me.IsNull(Me.tabletbl_BILLING.BILLING_BASEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBILLING_BASENull()
            Me(Me.tabletbl_BILLING.BILLING_BASEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBILLING_BILLING_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_BILLING.BILLING_BILLING_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBILLING_BILLING_ADDRESSNull()
            Me(Me.tabletbl_BILLING.BILLING_BILLING_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBILLING_BILLING_CITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_BILLING.BILLING_BILLING_CITYColumn)
        End Function
        
    End Class
    
End Class
