Option Strict Off
Option Explicit On

Partial Public Class DS_tbl_IMPOUNDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_IMPOUNDSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.IMPOUND_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_START' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.IMPOUND_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INCIDENT_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.INCIDENT_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INCIDENT_NUMBER' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.INCIDENT_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INFRACTION_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.INFRACTION_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INFRACTION_NUMBER' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.INFRACTION_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INVOICE_NUMBER() As String
            Get
                Return CType(Me(Me.tabletbl_IMPOUNDS.INVOICE_NUMBERColumn),String)
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.INVOICE_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JUNK() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.JUNKColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'JUNK' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.JUNKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.LO_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_ADDRESS' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.LO_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.LO_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_CITY' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.LO_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.LO_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.LO_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.LO_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_PHONE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.LO_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.LO_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_STATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.LO_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.LO_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_ZIP' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.LO_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NO_STORAGE_LIMIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.NO_STORAGE_LIMITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO_STORAGE_LIMIT' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.NO_STORAGE_LIMITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OFFICER_BADGE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.OFFICER_BADGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OFFICER_BADGE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.OFFICER_BADGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OFFICER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.OFFICER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OFFICER_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.OFFICER_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PAYMENT_DEPOSIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.PAYMENT_DEPOSITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PAYMENT_DEPOSIT' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.PAYMENT_DEPOSITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.PICKUP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_DISTANCE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.PICKUP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.PICKUP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_RATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.PICKUP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PO_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.PO_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PO_NUMBER' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.PO_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRINT_AVR() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.PRINT_AVRColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRINT_AVR' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.PRINT_AVRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRINT_NOCAS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.PRINT_NOCASColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRINT_NOCAS' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.PRINT_NOCASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRINT_NOI() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.PRINT_NOIColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRINT_NOI' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.PRINT_NOIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRIVATE_TOW() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.PRIVATE_TOWColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PRIVATE_TOW' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.PRIVATE_TOWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_ALIAS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_ALIASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_ALIAS' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_ALIASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_DATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_DRIVER_LICENSE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_DRIVER_LICENSEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_DRIVER_LICENSE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_DRIVER_LICENSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_CITY' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_PHONE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_STATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_STREET() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_STREETColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_STREET' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_STREETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RELEASE_NAME_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RELEASE_NAME_ZIP' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RELEASE_NAME_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMOVE_INVENTORY() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.REMOVE_INVENTORYColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REMOVE_INVENTORY' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.REMOVE_INVENTORYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REMOVE_STORAGE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.REMOVE_STORAGEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REMOVE_STORAGE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.REMOVE_STORAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RFI() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RFIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RFI' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RFIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RO_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.RO_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RO_ADDRESS' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.RO_ADDRESSColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
