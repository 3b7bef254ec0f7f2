Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_PROPERTYRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_PROPERTY As tbl_PROPERTYDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_DAILY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_DAILY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_DAILY_RATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_DAILY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_DESCRIPTION() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_DESCRIPTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_DESCRIPTION' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_DESCRIPTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_EFFECTIVE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_EFFECTIVE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_EFFECTIVE_DATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_EFFECTIVE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_FAX() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_FAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_FAX' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_FAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_HOURLY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_HOURLY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_HOURLY_RATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_HOURLY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_INACTIVE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_INACTIVEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_INACTIVE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_INACTIVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_MAILING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_MAILING_ADDRESS' in table 'tbl_PROPERTY' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_MAILING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_MAILING_CITY' in table 'tbl_PROPERTY' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_MAILING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_MAILING_STATE' in table 'tbl_PROPERTY' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_MAILING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_MAILING_ZIP' in table 'tbl_PROPERTY' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_NAME' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_ADDRESS' in table 'tbl_PROPERTY' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_CITY' in table 'tbl_PROPERTY' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_NAME' in table 'tbl_PROPERTY' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_PHONE' in table 'tbl_PROPERTY' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_STATE' in table 'tbl_PROPERTY' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_OWNER_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_OWNER_ZIP' in table 'tbl_PROPERTY' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_OWNER_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_PHONE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_RENEWAL_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_RENEWAL_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_RENEWAL_DATE' in table 'tbl_PROPERTY' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_RENEWAL_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_STATE' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROPERTY_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_PROPERTY.PROPERTY_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PROPERTY_ZIP' in table 'tbl_PROPERTY' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_PROPERTY.PROPERTY_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_ADDRESSNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_BILLING_CODENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_BILLING_CODEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_BILLING_CODENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_BILLING_CODEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_BILLING_NAMENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_BILLING_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_BILLING_NAMENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_BILLING_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_CITYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_CITYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_CITYNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_CITYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_COMMENTSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_COMMENTSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_COMMENTSNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_COMMENTSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_COMPANYNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_COMPANYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_COMPANYNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_COMPANYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_CONTRACT_TYPENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_CONTRACT_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_CONTRACT_TYPENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_CONTRACT_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_COURTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_COURTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_COURTNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_COURTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_DAILY_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_DAILY_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_DAILY_RATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_DAILY_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_DESCRIPTIONNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_DESCRIPTIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_DESCRIPTIONNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_DESCRIPTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_EFFECTIVE_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_EFFECTIVE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_EFFECTIVE_DATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_EFFECTIVE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_FAXNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_FAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_FAXNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_FAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_HOURLY_RATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_HOURLY_RATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_HOURLY_RATENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_HOURLY_RATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_INACTIVENull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_INACTIVEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_INACTIVENull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_INACTIVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROPERTY_MAILING_ADDRESSNull() As Boolean
            Return Me.IsNull(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ADDRESSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROPERTY_MAILING_ADDRESSNull()
            Me(Me.tabletbl_PROPERTY.PROPERTY_MAILING_ADDRESSColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
