Option Strict Off
Option Explicit On

Partial Public Class DS_tbl_IMPOUNDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_IMPOUNDSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_IMPOUNDS = CType(Me.Table,tbl_IMPOUNDSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ABANDONED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.ABANDONEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ABANDONED' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.ABANDONEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_DAILY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AGENCY_DAILY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_DAILY_RATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AGENCY_DAILY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_HOURLY_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AGENCY_HOURLY_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_HOURLY_RATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AGENCY_HOURLY_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENCY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AGENCY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENCY_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AGENCY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AGENT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AGENT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AGENT_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AGENT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_ADVERTISED() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_ADVERTISEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_ADVERTISED' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_ADVERTISEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_DATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_DRIVER_LICENSE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_DRIVER_LICENSEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_DRIVER_LICENSE' in table 'tbl_IMPOUNDS' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_DRIVER_LICENSEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_CITY' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_PHONE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_STATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_STREET() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_STREETColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_STREET' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_STREETColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUCTION_NAME_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUCTION_NAME_ZIP' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUCTION_NAME_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AUTHORIZED_AGENT() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AUTHORIZED_AGENTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AUTHORIZED_AGENT' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AUTHORIZED_AGENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AVR_RETURNED() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.AVR_RETURNEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AVR_RETURNED' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.AVR_RETURNEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BILLING_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.BILLING_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BILLING_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.BILLING_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CALL_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.CALL_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CALL_NUMBER' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.CALL_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CERTIFIED_MAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.CERTIFIED_MAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CERTIFIED_MAIL' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.CERTIFIED_MAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLLECTIONS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.COLLECTIONSColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLLECTIONS' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.COLLECTIONSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMMENTS() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.COMMENTSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMMENTS' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.COMMENTSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMMISSION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.COMMISSIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMMISSION' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.COMMISSIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPANY_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.COMPANY_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COMPANY_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.COMPANY_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COURT_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.COURT_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COURT_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.COURT_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.DROP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_DISTANCE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.DROP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_RATE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.DROP_RATEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_RATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.DROP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMPLOYEE_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.EMPLOYEE_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EMPLOYEE_NAME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.EMPLOYEE_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HOLD_TIME() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.HOLD_TIMEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HOLD_TIME' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.HOLD_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_END() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.IMPOUND_ENDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_END' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.IMPOUND_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOC_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_CITY' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOC_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_ST_ADD() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOC_ST_ADDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_ST_ADD' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOC_ST_ADDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOC_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_STATE' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOC_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPOUND_LOC_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOC_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IMPOUND_LOC_ZIP' in table 'tbl_IMPOUNDS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_IMPOUNDS.IMPOUND_LOC_ZIPColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
