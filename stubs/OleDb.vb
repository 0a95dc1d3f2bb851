' Stand-in for System.Data.OleDb with the Jet 4.0 provider that reads db.mdb: Mono throws
' NotImplementedException from its OleDb types, and the Jet engine is a Windows component that
' cannot be had on this machine. Connections, commands, parameters and adapters can be made and
' set up, but opening a connection raises an InvalidOperationException saying that the provider is
' missing, and so do commands run on a closed connection and adapters filled from one (a closed
' connection is opened first, as Fill does), so the program's own error paths run.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Friend Const NoProvider As String = "The Microsoft Jet 4.0 OLE DB provider (Microsoft.Jet.OLEDB.4.0) is not on this machine, so the database cannot be opened."
        Private _connectionString As String = String.Empty

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, String.Empty)
            End Set
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return ConnectionState.Closed
            End Get
        End Property

        Public Overrides Sub Open()
            Throw New InvalidOperationException(NoProvider)
        End Sub

        Public Overrides Sub Close()
        End Sub

        Public Overrides ReadOnly Property Database As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim b As New DbConnectionStringBuilder With {.ConnectionString = _connectionString}
                Return If(b.ContainsKey("Data Source"), CStr(b("Data Source")), String.Empty)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Throw New InvalidOperationException("The connection is closed.")
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New InvalidOperationException("The connection is closed.")
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New InvalidOperationException("The connection is closed.")
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand(String.Empty, Me)
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        ''' <summary>
        ''' DbType stays Object whatever Value holds, unlike the real OleDbParameter, which infers
        ''' its type from the value it is given unless a type was set explicitly.
        ''' </summary>
        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = String.Empty
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    ''' <summary>The command's parameters, in the order they were added (OLE DB binds "?" by position).</summary>
    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection
        Private ReadOnly _list As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            _list.Add(p)
            Return p
        End Function

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _list
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            ' Nothing and a parameter that already belongs to another command's collection are
            ' both added here, whereas the real collection throws ArgumentNullException for the
            ' first and ArgumentException for the second.
            _list.Add(CType(value, OleDbParameter))
            Return _list.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _list.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return _list.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(_list, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _list.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _list.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return _list.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _list.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            ' A parameter that is not in the list is silently ignored here, while the real
            ' collection throws ArgumentException when asked to remove one it does not contain.
            _list.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            _list.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            ' An unknown name makes IndexOf return -1, so this throws ArgumentOutOfRangeException
            ' from List; the real collection throws IndexOutOfRangeException naming the missing
            ' parameter, and the lookups by name below behave the same way.
            _list.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _list(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return _list(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _list(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            _list(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand
        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String = String.Empty
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Public Overrides Property DesignTimeVisible As Boolean
        Public Shadows Property Connection As OleDbConnection
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(ByVal value As DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        ''' <summary>A command runs only on an open connection, and this machine never has one.</summary>
        Private Function NotOpen() As Exception
            If Connection Is Nothing Then Return New InvalidOperationException("The command has no connection.")
            Return New InvalidOperationException("The connection is not open. " & OleDbConnection.NoProvider)
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Throw NotOpen()
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Throw NotOpen()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Throw NotOpen()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Throw NotOpen()
        End Function

        Public Overrides Sub Prepare()
            Throw NotOpen()
        End Sub

        Public Overrides Sub Cancel()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter(String.Empty, Nothing)
        End Function
    End Class

    ''' <summary>
    ''' Rows read by a command. No command can run here, so a reader is never given out; one that
    ''' existed would hold no rows and no columns.
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Private Sub New()
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return 0
            End Get
        End Property

        Public Function Read() As Boolean
            Return False
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Throw New InvalidOperationException("No data exists for the row or column.")
            End Get
        End Property

        Public Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Throw New InvalidOperationException("No data exists for the row or column.")
        End Function

        Public Sub Close()
            closed = True
        End Sub

        Private closed As Boolean

        Public ReadOnly Property IsClosed As Boolean
            Get
                Return closed
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits Global.System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Property SelectCommand As OleDbCommand

        ''' <summary>Like any adapter, Fill opens the closed connection itself, and that fails here.</summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If SelectCommand Is Nothing OrElse SelectCommand.Connection Is Nothing Then Throw New InvalidOperationException("Fill: SelectCommand.Connection property has not been initialized.")
            SelectCommand.Connection.Open()
            Throw New InvalidOperationException(OleDbConnection.NoProvider)
        End Function
    End Class

End Namespace
