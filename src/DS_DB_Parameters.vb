' Typed DataSet DS_DB_Parameters (tbl_DB_PARAMETERS), written from the code that uses it.
Public Class DS_DB_Parameters
    Inherits Global.System.Data.DataSet

    Public Sub New()
        Tables.Add(New tbl_DB_PARAMETERSDataTable())
    End Sub

    Public ReadOnly Property tbl_DB_PARAMETERS() As tbl_DB_PARAMETERSDataTable
        Get
            Return Tables("tbl_DB_PARAMETERS")
        End Get
    End Property

    Public Class tbl_DB_PARAMETERSDataTable
        Inherits DSTable(Of tbl_DB_PARAMETERSRow)

        Public Sub New()
            ' ROW_ID ends in "*", which makes it both the primary key and AutoIncrement with seed
            ' -1 and step -1. Rows added locally therefore get -1, -2, -3 and so on. Columns
            ' without a type suffix are String.
            MyBase.New("tbl_DB_PARAMETERS", "EXPIRATION_CODE1,EXPIRATION_CODE2,EXPIRATION_CODE3,EXPIRATION_CODE4,EXPIRATION_CODE5,NETWORK_LOCATION,ROW_ID*:Int32,SHOW_CONFIG_WIZ:Boolean,SHOW_HELP:Boolean,USE_NETWORK:Boolean")
        End Sub
    End Class

    Public Class tbl_DB_PARAMETERSRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' This public DataRowBuilder constructor is what DSTable's Activator-based row creation
        ''' calls.
        ''' </summary>
        Public Sub New(ByVal builder As Global.System.Data.DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property [SHOW_CONFIG_WIZ]() As Boolean
            Get
                ' This is a Boolean only while a value is present. A DBNull SHOW_CONFIG_WIZ throws
                ' InvalidCastException on read.
                Return Me("SHOW_CONFIG_WIZ")
            End Get
            Set(ByVal value As Boolean)
                Me("SHOW_CONFIG_WIZ") = value
            End Set
        End Property
    End Class
End Class
