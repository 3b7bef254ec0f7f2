Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_LIEN_INRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_LIEN_IN As tbl_LIEN_INDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IN_BMV_OWNER_INFO_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_IN.IN_BMV_OWNER_INFO_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IN_BMV_OWNER_INFO_DATE' in table 'tbl_LIEN_IN' is DBNull.", e)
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
        Public Function IsIN_AUCTION_NOTIFY_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_AUCTION_NOTIFY_DATEColumn)
        End Function
        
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
        Public Function IsIN_OWNER_NOTIFY_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_IN.IN_OWNER_NOTIFY_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIN_OWNER_NOTIFY_DATENull()
            Me(Me.tabletbl_LIEN_IN.IN_OWNER_NOTIFY_DATEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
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
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_MAILING_ADDRESS' in table 'tbl_BILLING' is DBNull.", e)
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
        
    End Class
    
End Class
