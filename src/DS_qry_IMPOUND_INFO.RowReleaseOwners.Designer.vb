Option Strict Off
Option Explicit On

Partial Public Class DS_qry_IMPOUND_INFO
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_INFORow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_DEPOSIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PAYMENT_DEPOSITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_DEPOSIT' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PAYMENT_DEPOSITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENTS_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PAYMENTS_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENTS_TOTAL' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PAYMENTS_TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PICKUP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_DISTANCE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PICKUP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PICKUP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_RATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PICKUP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PO_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PO_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PO_NUMBER' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PO_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRINT_AVR() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PRINT_AVRColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRINT_AVR' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PRINT_AVRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRINT_NOCAS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PRINT_NOCASColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRINT_NOCAS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PRINT_NOCASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRINT_NOI() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PRINT_NOIColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRINT_NOI' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PRINT_NOIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRIVATE_TOW() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.PRIVATE_TOWColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRIVATE_TOW' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.PRIVATE_TOWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_ALIAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_ALIASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_ALIAS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_ALIASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_DATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_DRIVER_LICENSE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_DRIVER_LICENSEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_DRIVER_LICENSE' in table 'qry_IMPOUND_INFO' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_DRIVER_LICENSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_CITY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_PHONE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_STATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_STREET() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_STREETColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_STREET' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_STREETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RELEASE_NAME_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMOVE_INVENTORY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.REMOVE_INVENTORYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REMOVE_INVENTORY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.REMOVE_INVENTORYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMOVE_STORAGE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.REMOVE_STORAGEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REMOVE_STORAGE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.REMOVE_STORAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RFI() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RFIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RFI' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RFIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RO_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RO_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RO_ADDRESS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RO_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RO_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RO_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RO_CITY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RO_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RO_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RO_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RO_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RO_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RO_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RO_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RO_PHONE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RO_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RO_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RO_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RO_STATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RO_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RO_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.RO_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RO_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.RO_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SALVAGE_VALUE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.SALVAGE_VALUEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SALVAGE_VALUE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.SALVAGE_VALUEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SO_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.SO_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO_ADDRESS' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.SO_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SO_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.SO_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO_CITY' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.SO_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SO_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.SO_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO_NAME' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.SO_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SO_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.SO_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO_PHONE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.SO_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SO_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.SO_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO_STATE' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.SO_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SO_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_INFO.SO_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SO_ZIP' in table 'qry_IMPOUND_INFO' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_INFO.SO_ZIPColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
