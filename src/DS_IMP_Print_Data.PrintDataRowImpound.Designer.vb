Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_PRINT_DATARow
        Inherits Global.System.Data.DataRow
        
        Private tableqry_IMPOUND_PRINT_DATA As qry_IMPOUND_PRINT_DATADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COURT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COURT_NAME' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COURT_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COURT_PHONE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COURT_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COURT_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COURT_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COURT_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.COURT_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.DROP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_DISTANCE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.DROP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.DROP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_RATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.DROP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMPLOYEE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.EMPLOYEE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMPLOYEE_NAME' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.EMPLOYEE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HOLD_TIME() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.HOLD_TIMEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HOLD_TIME' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.HOLD_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_END() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_ENDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_END' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOC_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_CITY' in table 'qry_IMPOUND_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOC_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_ST_ADD() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOC_ST_ADDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_ST_ADD' in table 'qry_IMPOUND_PRINT_DATA' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOC_ST_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOC_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOC_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOC_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_LOC_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_START() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_STARTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_START' in table 'qry_IMPOUND_PRINT_DATA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.IMPOUND_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INCIDENT_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.INCIDENT_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INCIDENT_NUMBER' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.INCIDENT_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INFRACTION_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.INFRACTION_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INFRACTION_NUMBER' in table 'qry_IMPOUND_PRINT_DATA' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.INFRACTION_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property INVOICE_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.INVOICE_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'INVOICE_NUMBER' in table 'qry_IMPOUND_PRINT_DATA' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.INVOICE_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_ADDRESS' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_CITY' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_NAME' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_PHONE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LO_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LO_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.LO_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAILING_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.MAILING_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAILING_ADDRESS' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.MAILING_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAILING_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.MAILING_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAILING_CITY' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.MAILING_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAILING_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.MAILING_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAILING_STATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.MAILING_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MAILING_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.MAILING_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MAILING_ZIP' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.MAILING_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MILEAGE_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.MILEAGE_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MILEAGE_RATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.MILEAGE_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NO_STORAGE_LIMIT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.NO_STORAGE_LIMITColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NO_STORAGE_LIMIT' in table 'qry_IMPOUND_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.NO_STORAGE_LIMITColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOCAS_PRINT_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.NOCAS_PRINT_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOCAS_PRINT_DATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.NOCAS_PRINT_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOI_PRINT_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.NOI_PRINT_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOI_PRINT_DATE' in table 'qry_IMPOUND_PRINT_DATA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.NOI_PRINT_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OFFICER_BADGE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_IMPOUND_PRINT_DATA.OFFICER_BADGEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OFFICER_BADGE' in table 'qry_IMPOUND_PRINT_DATA' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_IMPOUND_PRINT_DATA.OFFICER_BADGEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
