Option Strict Off
Option Explicit On

Partial Public Class DS_qry_IMPOUND_INFO
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_INFORow
        Inherits Global.System.Data.DataRow
        
        Private tableqry_IMPOUND_INFO As qry_IMPOUND_INFODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_STATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.BILLING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.BILLING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CALL_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.CALL_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CALL_NUMBER' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.CALL_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CERTIFIED_MAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.CERTIFIED_MAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CERTIFIED_MAIL' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.CERTIFIED_MAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLLECTIONS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.COLLECTIONSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLLECTIONS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.COLLECTIONSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMMENTS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.COMMENTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMMISSION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.COMMISSIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMMISSION' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.COMMISSIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.COMPANY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.COMPANY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COURT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.COURT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COURT_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.COURT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.DROP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_DISTANCE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.DROP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.DROP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_RATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.DROP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMPLOYEE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.EMPLOYEE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMPLOYEE_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.EMPLOYEE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HOLD_TIME() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.HOLD_TIMEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HOLD_TIME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.HOLD_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_END() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.IMPOUND_ENDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_END' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.IMPOUND_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOC_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_CITY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOC_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_ST_ADD() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOC_ST_ADDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_ST_ADD' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOC_ST_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOC_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_STATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOC_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOC_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.IMPOUND_LOC_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.IMPOUND_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_START' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.IMPOUND_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INCIDENT_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.INCIDENT_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INCIDENT_NUMBER' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.INCIDENT_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INFRACTION_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.INFRACTION_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INFRACTION_NUMBER' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.INFRACTION_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INVOICE_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.INVOICE_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INVOICE_NUMBER' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.INVOICE_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JUNK() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.JUNKColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JUNK' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.JUNKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.LO_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_ADDRESS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.LO_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.LO_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_CITY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.LO_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.LO_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.LO_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.LO_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_PHONE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.LO_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.LO_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_STATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.LO_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.LO_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.LO_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NO_STORAGE_LIMIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.NO_STORAGE_LIMITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO_STORAGE_LIMIT' in table 'qry_IMPOUND_INFO' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.NO_STORAGE_LIMITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OFFICER_BADGE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.OFFICER_BADGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OFFICER_BADGE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.OFFICER_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OFFICER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.OFFICER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OFFICER_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.OFFICER_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_BASE_AMOUNT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PAYMENT_BASE_AMOUNTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_BASE_AMOUNT' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PAYMENT_BASE_AMOUNTColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
