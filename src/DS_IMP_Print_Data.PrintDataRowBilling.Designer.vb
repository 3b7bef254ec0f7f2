Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_PRINT_DATARow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_CITY' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_DATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_DRIVER_LICENSE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_DRIVER_LICENSEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_DRIVER_LICENSE' in table 'qry_IMPOUND_PRINT_DAT"& _ 
                            "A' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_DRIVER_LICENSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_CITY' in table 'qry_IMPOUND_PRINT_DATA' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_PHONE' in table 'qry_IMPOUND_PRINT_DATA' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_STATE' in table 'qry_IMPOUND_PRINT_DATA' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_STREET() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_STREETColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_STREET' in table 'qry_IMPOUND_PRINT_DATA' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_STREETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_NAME_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_TIME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_TIMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_TIME' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUCTION_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUTHORIZED_AGENT() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AUTHORIZED_AGENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTHORIZED_AGENT' in table 'qry_IMPOUND_PRINT_DATA' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AUTHORIZED_AGENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AVR_PRINT_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AVR_PRINT_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AVR_PRINT_DATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AVR_PRINT_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AVR_RETURNED() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.AVR_RETURNEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AVR_RETURNED' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.AVR_RETURNEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BASE_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.BASE_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BASE_RATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.BASE_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_ADDRESS' in table 'qry_IMPOUND_PRINT_DATA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_CITY' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_NAME' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_PHONE' in table 'qry_IMPOUND_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.BILLING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CALL_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.CALL_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CALL_NUMBER' in table 'qry_IMPOUND_PRINT_DATA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.CALL_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CERTIFIED_MAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.CERTIFIED_MAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CERTIFIED_MAIL' in table 'qry_IMPOUND_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.CERTIFIED_MAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLLECTIONS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COLLECTIONSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLLECTIONS' in table 'qry_IMPOUND_PRINT_DATA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COLLECTIONSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMMENTS' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COMMENTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_COUNTY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_COUNTYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_COUNTY' in table 'qry_IMPOUND_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_COUNTYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_FAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_FAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_FAX' in table 'qry_IMPOUND_PRINT_DATA' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_FAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_NAME' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_PHONE' in table 'qry_IMPOUND_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COMPANY_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COURT_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COURT_ADDRESS' in table 'qry_IMPOUND_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COURT_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COURT_CITY' in table 'qry_IMPOUND_PRINT_DATA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_CITYColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
