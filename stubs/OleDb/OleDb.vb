' Stand-in for System.Data.OleDb (the Jet 4.0 provider over TowAdmin.mde): the members the program calls,
' handing the work to SQLite through Mono.Data.Sqlite. Declared in source, these types take the place of
' System.Data.dll's System.Data.OleDb types for every reference in TowAdmin.exe. The Jet SQL is translated by
' JetSql (JetSql.vb); the program's own database TowAdmin.mde, where it does not exist yet, is made from TowAdmin.sql
' beside the program.

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        [Decimal] = 14
        DBTimeStamp = 135
        VarWChar = 202
    End Enum

    Public NotInheritable Class OleDbException
        Inherits Global.System.Data.Common.DbException

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public NotInheritable Class OleDbConnection
        Inherits Global.System.Data.Common.DbConnection

        Private Shared ReadOnly CreateLock As New Object
        Private _ConnectionString As String = ""
        Friend Sqlite As Global.Mono.Data.Sqlite.SqliteConnection

        Shared Sub New()
            Global.Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetCDbl))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _ConnectionString
            End Get
            Set(ByVal value As String)
                _ConnectionString = If(value, "")
            End Set
        End Property

        ' The file named by Data Source, its backslashes made slashes.
        Public Overrides ReadOnly Property DataSource As String
            Get
                For Each part As String In _ConnectionString.Split(";"c)
                    Dim kv() As String = part.Split(New Char() {"="c}, 2)
                    If kv.Length = 2 AndAlso kv(0).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        Return kv(1).Trim.Trim(""""c).Replace("\", "/")
                    End If
                Next
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' The version is fixed and is given even while the connection is closed, where
                ' OleDbConnection.ServerVersion asks the provider and throws
                ' InvalidOperationException on a closed connection.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSource
            If file = "" Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            Dim c As New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & file & ";Version=3")
            Try
                SyncLock CreateLock
                    Dim schema As String = Nothing
                    If Not Global.System.IO.File.Exists(file) Then
                        ' As Jet, a missing file is not found; only the program's own database (TowAdmin.mde) is made new.
                        If Not Global.System.IO.Directory.Exists(Global.System.IO.Path.GetDirectoryName(Global.System.IO.Path.GetFullPath(file))) OrElse Not Global.System.IO.Path.GetFileName(file).Equals("TowAdmin.mde", StringComparison.OrdinalIgnoreCase) Then
                            Throw New OleDbException("Could not find file '" & file & "'.", Nothing)
                        End If
                        schema = Global.System.IO.File.ReadAllText(Global.System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TowAdmin.sql"))
                    End If
                    c.Open()
                    Using cmd As Global.Mono.Data.Sqlite.SqliteCommand = c.CreateCommand
                        cmd.CommandText = "PRAGMA busy_timeout = 30000"
                        cmd.ExecuteNonQuery()
                        ' Reading the schema tells a file that is no database.
                        cmd.CommandText = "SELECT COUNT(*) FROM sqlite_master"
                        cmd.ExecuteScalar()
                        If schema IsNot Nothing Then
                            cmd.CommandText = schema
                            cmd.ExecuteNonQuery()
                        End If
                    End Using
                End SyncLock
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                c.Dispose()
                Throw JetSql.JetError(ex, file)
            Catch ex As Exception
                c.Dispose()
                Throw
            End Try
            Sqlite = c
        End Sub

        Public Overrides Sub Close()
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Global.System.Data.Common.DbTransaction
            ' Transactions are not supported in this stub: BeginTransaction always throws
            ' NotSupportedException, where OleDbConnection starts a Jet transaction.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As Global.System.Data.Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits Global.System.Data.Common.DbCommand

        Private _Connection As OleDbConnection
        Private ReadOnly _Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean

        ' DbDataAdapter.Update then runs ExecuteNonQuery and reads no rows back, as Jet gives none.
        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                ' The value is fixed at None and the setter drops whatever it is given, where
                ' OleDbCommand starts at Both and keeps the value it is set to.
                Return UpdateRowSource.None
            End Get
            Set(ByVal value As UpdateRowSource)
            End Set
        End Property

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _Connection
            End Get
            Set(ByVal value As OleDbConnection)
                _Connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Global.System.Data.Common.DbConnection
            Get
                Return _Connection
            End Get
            Set(ByVal value As Global.System.Data.Common.DbConnection)
                _Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _Parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Global.System.Data.Common.DbParameterCollection
            Get
                Return _Parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As Global.System.Data.Common.DbTransaction

        ''' <summary>
        ''' Does nothing, unlike OleDbCommand.Cancel, which tries to stop the command that is
        ''' running.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing: no prepared statement is made on the connection, and there is no check
        ''' that the connection is open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Global.System.Data.Common.DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return CInt(JetSql.Run(Me, 0))
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return JetSql.Run(Me, 1)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Global.System.Data.Common.DbDataReader
            Return CType(JetSql.Run(Me, 2, behavior), Global.System.Data.Common.DbDataReader)
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits Global.System.Data.Common.DbParameter

        Public Sub New()
        End Sub

        ''' <summary>
        ''' A parameter made from a value keeps OleDbType VarWChar and DbType String, where
        ''' AddWithValue in OleDbParameter infers the type from the value.
        ''' </summary>
        Friend Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size)
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            Me.Precision = precision
            Me.Scale = scale
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are separate properties here, so setting one leaves the other
        ''' unchanged, where OleDbParameter changes each whenever the other is set.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        ''' <summary>
        ''' Does nothing, where OleDbParameter.ResetDbType returns the type to the one inferred from
        ''' Value.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits Global.System.Data.Common.DbParameterCollection

        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType) As OleDbParameter
            Return Add(name, dataType, 0)
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer) As OleDbParameter
            Dim p As New OleDbParameter(name, dataType, size)
            Items.Add(p)
            Return p
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(name, value)
            Items.Add(p)
            Return p
        End Function

        ''' <summary>
        ''' There is no check for Nothing, or for a parameter that another collection already holds,
        ''' where OleDbParameterCollection.Add throws an exception in both cases.
        ''' </summary>
        Public Overrides Function Add(ByVal value As Object) As Integer
            Items.Add(CType(value, OleDbParameter))
            Return Items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each p As OleDbParameter In values
                Items.Add(p)
            Next
        End Sub

        Public Overrides Sub Clear()
            Items.Clear()
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return Items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As Global.System.Data.Common.DbParameter
            Return Items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As Global.System.Data.Common.DbParameter
            ' A name that is not found gives index -1, so the list throws
            ' ArgumentOutOfRangeException, where OleDbParameterCollection throws
            ' IndexOutOfRangeException.
            Return Items(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return Items.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return Items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(Items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            Items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            Items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            Items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            Items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Global.System.Data.Common.DbParameter)
            Items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Global.System.Data.Common.DbParameter)
            Items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property IsFixedSize As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return Items
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits Global.System.Data.Common.DbDataAdapter

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
