Option Strict Off
Option Explicit On

Partial Public Class DS_IMP_Print_Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_IMPOUND_PRINT_DATARow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDROP_TIME_ESTIMATEDNull() As Boolean
            Return Me.IsNull(Me.tableqry_IMPOUND_PRINT_DATA.DROP_TIME_ESTIMATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDROP_TIME_ESTIMATEDNull()
            Me(Me.tableqry_IMPOUND_PRINT_DATA.DROP_TIME_ESTIMATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_TIME_ACTUALNull() As Boolean
            Return Me.IsNull(Me.tableqry_IMPOUND_PRINT_DATA.PICKUP_TIME_ACTUALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_TIME_ACTUALNull()
            Me(Me.tableqry_IMPOUND_PRINT_DATA.PICKUP_TIME_ACTUALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_TIME_ESTIMATEDNull() As Boolean
            Return Me.IsNull(Me.tableqry_IMPOUND_PRINT_DATA.PICKUP_TIME_ESTIMATEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_TIME_ESTIMATEDNull()
            Me(Me.tableqry_IMPOUND_PRINT_DATA.PICKUP_TIME_ESTIMATEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPICKUP_TIME_REQUESTEDNull() As Boolean
            Return Me.IsNull(Me.tableqry_IMPOUND_PRINT_DATA.PICKUP_TIME_REQUESTEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPICKUP_TIME_REQUESTEDNull()
            Me(Me.tableqry_IMPOUND_PRINT_DATA.PICKUP_TIME_REQUESTEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsODOMETER_ENDNull() As Boolean
            Return Me.IsNull(Me.tableqry_IMPOUND_PRINT_DATA.ODOMETER_ENDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetODOMETER_ENDNull()
            Me(Me.tableqry_IMPOUND_PRINT_DATA.ODOMETER_ENDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsODOMETER_STARTNull() As Boolean
            Return Me.IsNull(Me.tableqry_IMPOUND_PRINT_DATA.ODOMETER_STARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetODOMETER_STARTNull()
            Me(Me.tableqry_IMPOUND_PRINT_DATA.ODOMETER_STARTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAGENCY_FLATNull() As Boolean
            Return Me.IsNull(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_FLATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAGENCY_FLATNull()
            Me(Me.tableqry_IMPOUND_PRINT_DATA.AGENCY_FLATColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tbl_LIEN_CARow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_LIEN_CA As tbl_LIEN_CADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_LIEN_CA = CType(Me.Table,tbl_LIEN_CADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_ADVERTISE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_ADVERTISE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_ADVERTISE_DATE' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_ADVERTISE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_COURT_ACTION_FILED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_COURT_ACTION_FILEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_COURT_ACTION_FILED' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_COURT_ACTION_FILEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_COURT_FILE_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_COURT_FILE_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_COURT_FILE_DATE' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_COURT_FILE_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_DMV_RECORD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_DMV_RECORDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_DMV_RECORD' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_DMV_RECORDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_ID() As Integer
            Get
                Return CType(Me(Me.tabletbl_LIEN_CA.CA_IDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_INF1126_PRINT() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_INF1126_PRINTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_INF1126_PRINT' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_INF1126_PRINTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_INF1126_RETURN() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_INF1126_RETURNColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_INF1126_RETURN' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_INF1126_RETURNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_INVOICE_NUMBER() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_INVOICE_NUMBERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_INVOICE_NUMBER' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_INVOICE_NUMBERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_LIEN_SALE_APPROVED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_LIEN_SALE_APPROVEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_LIEN_SALE_APPROVED' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_LIEN_SALE_APPROVEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_LSA_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_LSA_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_LSA_DATE' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_LSA_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_LSU_CONTACTED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_LSU_CONTACTEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_LSU_CONTACTED' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_LSU_CONTACTEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPP_CLEAR_COURT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPP_CLEAR_COURTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPP_CLEAR_COURT' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPP_CLEAR_COURTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPP_CLEAR_CVC22851() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPP_CLEAR_CVC22851Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPP_CLEAR_CVC22851' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPP_CLEAR_CVC22851Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPP_CLEAR_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPP_CLEAR_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPP_CLEAR_DATE' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPP_CLEAR_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPP_CLEAR_RELEASE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPP_CLEAR_RELEASEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPP_CLEAR_RELEASE' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPP_CLEAR_RELEASEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPP_REQUEST_LS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPP_REQUEST_LSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPP_REQUEST_LS' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPP_REQUEST_LSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPP_REQUEST_LS_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPP_REQUEST_LS_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPP_REQUEST_LS_DATE' in table 'tbl_LIEN_CA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPP_REQUEST_LS_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPPOSITION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPPOSITIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPPOSITION' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPPOSITIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPPOSITION_CLEARED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPPOSITION_CLEAREDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPPOSITION_CLEARED' in table 'tbl_LIEN_CA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPPOSITION_CLEAREDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_OPPOSITION_DATE() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_OPPOSITION_DATEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_OPPOSITION_DATE' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_OPPOSITION_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_REG6xx_PRINT() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_REG6xx_PRINTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_REG6xx_PRINT' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_REG6xx_PRINTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_STOP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_STOPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_STOP' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_STOPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CA_STOP_CLEARED() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletbl_LIEN_CA.CA_STOP_CLEAREDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CA_STOP_CLEARED' in table 'tbl_LIEN_CA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_LIEN_CA.CA_STOP_CLEAREDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCA_ADVERTISE_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_CA.CA_ADVERTISE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCA_ADVERTISE_DATENull()
            Me(Me.tabletbl_LIEN_CA.CA_ADVERTISE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCA_COURT_ACTION_FILEDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_CA.CA_COURT_ACTION_FILEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCA_COURT_ACTION_FILEDNull()
            Me(Me.tabletbl_LIEN_CA.CA_COURT_ACTION_FILEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCA_COURT_FILE_DATENull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_CA.CA_COURT_FILE_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCA_COURT_FILE_DATENull()
            Me(Me.tabletbl_LIEN_CA.CA_COURT_FILE_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCA_DMV_RECORDNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_CA.CA_DMV_RECORDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCA_DMV_RECORDNull()
            Me(Me.tabletbl_LIEN_CA.CA_DMV_RECORDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCA_INF1126_PRINTNull() As Boolean
            Return Me.IsNull(Me.tabletbl_LIEN_CA.CA_INF1126_PRINTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCA_INF1126_PRINTNull()
            Me(Me.tabletbl_LIEN_CA.CA_INF1126_PRINTColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
