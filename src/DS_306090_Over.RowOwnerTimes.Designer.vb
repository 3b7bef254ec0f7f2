Option Strict Off
Option Explicit On

Partial Public Class DS_306090_Over
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qry_TRANSPORT_PRINT_DATARow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_LICENSE_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_LICENSE_TYPE' in table 'qry_TRANSPORT_PRINT_DATA' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_LICENSE_YEAR() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEARColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_LICENSE_YEAR' in table 'qry_TRANSPORT_PRINT_DATA' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_LICENSE_YEARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_MAKE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_MAKEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_MAKE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_MAKEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_MODEL() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_MODELColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_MODEL' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_MODELColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_VIN() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_VINColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_VIN' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_VINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VEHICLE_YEAR() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_YEARColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VEHICLE_YEAR' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.VEHICLE_YEARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COLLECTIONS() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.COLLECTIONSColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'COLLECTIONS' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.COLLECTIONSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_DISTANCE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_DISTANCE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_DISTANCEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_DISTANCE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_DISTANCEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_RATE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_RATE() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_RATEColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_RATE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_RATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_STATE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_ZIP' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_STATE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_ZIP' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWNER_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWNER_NAME' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWNER_ADDRESS() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_ADDRESSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWNER_ADDRESS' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_ADDRESSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWNER_CITY() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_CITYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWNER_CITY' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_CITYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWNER_STATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_STATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWNER_STATE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_STATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWNER_ZIP() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_ZIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWNER_ZIP' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_ZIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OWNER_PHONE() As String
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_PHONEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OWNER_PHONE' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.OWNER_PHONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CALL_TIME() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.CALL_TIMEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CALL_TIME' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.CALL_TIMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_TIME_ACTUAL() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUALColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_TIME_ACTUAL' in table 'qry_TRANSPORT_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_TIME_ACTUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DROP_TIME_ESTIMATED() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DROP_TIME_ESTIMATED' in table 'qry_TRANSPORT_PRINT_DATA' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.DROP_TIME_ESTIMATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_TIME_ACTUAL() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUALColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_TIME_ACTUAL' in table 'qry_TRANSPORT_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ACTUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_TIME_ESTIMATED() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_TIME_ESTIMATED' in table 'qry_TRANSPORT_PRINT_DATA' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_ESTIMATEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PICKUP_TIME_REQUESTED() As Date
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTEDColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PICKUP_TIME_REQUESTED' in table 'qry_TRANSPORT_PRINT_DATA' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.PICKUP_TIME_REQUESTEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ODOMETER_END() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.ODOMETER_ENDColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ODOMETER_END' in table 'qry_TRANSPORT_PRINT_DATA' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.ODOMETER_ENDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ODOMETER_START() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.ODOMETER_STARTColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ODOMETER_START' in table 'qry_TRANSPORT_PRINT_DATA' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.ODOMETER_STARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SUM_PAYMENT_BASE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.SUM_PAYMENT_BASEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SUM_PAYMENT_BASE' in table 'qry_TRANSPORT_PRINT_DATA' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.SUM_PAYMENT_BASEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SUM_PAYMENT_TAX() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.SUM_PAYMENT_TAXColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SUM_PAYMENT_TAX' in table 'qry_TRANSPORT_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.SUM_PAYMENT_TAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SUM_PAYMENT_TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqry_TRANSPORT_PRINT_DATA.SUM_PAYMENT_TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SUM_PAYMENT_TOTAL' in table 'qry_TRANSPORT_PRINT_DATA' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqry_TRANSPORT_PRINT_DATA.SUM_PAYMENT_TOTALColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
