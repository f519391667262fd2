' Stand-in for Microsoft Jet's OLE DB provider (Microsoft.Jet.OLEDB.4.0), handing the work to
' SQLite through Mono.Data.Sqlite. Compiled into the program where Jet does not exist; only what
' the program calls is here. This file: commands, their parameters and the data reader.
Option Strict On
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A Jet statement. Its text is translated by JetSql each time it runs; its parameters are
    ''' bound by position, their names are labels only.
    ''' </summary>
    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _text As String = ""
        Private _connection As OleDbConnection
        Private _transaction As OleDbTransaction
        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' CommandType and CommandTimeout are kept but never read, so every command runs as plain
        ''' text with no time limit. The real OleDbCommand acts on StoredProcedure and TableDirect
        ''' and applies the timeout.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(value As DbConnection)
                _connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        ''' <summary>Kept as given; SQLite runs every statement of the connection in its transaction.</summary>
        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _transaction
            End Get
            Set(value As OleDbTransaction)
                _transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(value As DbTransaction)
                _transaction = DirectCast(value, OleDbTransaction)
            End Set
        End Property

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

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' Does nothing in this stub. The real OleDbCommand tries to cancel a command that is
        ''' running.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub. The real OleDbCommand prepares the statement on the data
        ''' source and throws InvalidOperationException when the connection is not set or not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim jet As JetSql = Nothing
            Using cmd = Build(jet)
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw OleDbException.FromSqlite(ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r = ExecuteDbDataReader(CommandBehavior.Default)
                Return If(r.Read(), r.GetValue(0), Nothing)
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim jet As JetSql = Nothing
            Dim cmd = Build(jet)
            Try
                ' KeyInfo is left out: SQLite would add hidden key columns to the result.
                Dim r = cmd.ExecuteReader(If((behavior And CommandBehavior.SchemaOnly) <> 0, CommandBehavior.SchemaOnly, CommandBehavior.Default))
                Return New OleDbDataReader(cmd, r, jet)
            Catch ex As SqliteException
                cmd.Dispose()
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Function

        ''' <summary>The SQLite command: translated text, values bound by position.</summary>
        Private Function Build(ByRef jet As JetSql) As SqliteCommand
            ' No transaction check is made here. The real OleDbCommand throws
            ' InvalidOperationException when its connection has a pending transaction that the
            ' command's Transaction does not name.
            If _connection Is Nothing OrElse _connection.Sqlite Is Nothing Then
                Throw New InvalidOperationException("The command needs an open connection.")
            End If
            jet = New JetSql(_text, _connection.SavedQueries)
            If jet.ParamCount > _parameters.Count Then
                Throw New OleDbException("No value given for one or more required parameters.", "3061")
            End If
            Dim cmd As New SqliteCommand(jet.Sql, _connection.Sqlite)
            For i As Integer = 0 To jet.ParamCount - 1
                cmd.Parameters.AddWithValue("@p" & (i + 1), _parameters(i).SqliteValue())
            Next
            Return cmd
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private _dbType As DbType = DbType.Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Overrides Property DbType As DbType
            Get
                Return _dbType
            End Get
            Set(value As DbType)
                _dbType = value
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _dbType = DbType.Object
        End Sub

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        ''' <summary>The value as stored in SQLite. DbType.Date drops the time, as Jet's DBDATE.</summary>
        Friend Function SqliteValue() As Object
            Dim v As Object = Value
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            If TypeOf v Is Date Then
                Dim d As Date = DirectCast(v, Date)
                Return JetSql.SqlDate(If(_dbType = DbType.Date, d.Date, d))
            End If
            If TypeOf v Is Boolean Then Return If(DirectCast(v, Boolean), 1L, 0L)
            If TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
            If TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long Then Return Convert.ToInt64(v, CultureInfo.InvariantCulture)
            Return v
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            _items.Add(p)
            Return p
        End Function

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(value As OleDbParameter)
                _items(index) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overrides Function Add(value As Object) As Integer
            ' Nothing is stored as an entry here, where the real collection throws
            ' ArgumentNullException. A parameter already held by another collection is also
            ' accepted, where the real one throws ArgumentException.
            _items.Add(DirectCast(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v As Object In values : Add(v) : Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            ' A name that is not in the collection gives index -1, so List throws
            ' ArgumentOutOfRangeException. The real collection throws IndexOutOfRangeException.
            Return _items(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            _items.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _items.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _items(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _items(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

    ''' <summary>
    ''' Rows of a SQLite statement, with the column types Jet would report (JetSql.ColumnType):
    ''' Long as Int32, Yes/No as Boolean, Date/Time as DateTime, numbers as Double, text with its size.
    ''' </summary>
    Friend NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _cmd As SqliteCommand
        Private ReadOnly _r As SqliteDataReader
        Private ReadOnly _types As Type()

        Friend Sub New(cmd As SqliteCommand, r As SqliteDataReader, jet As JetSql)
            _cmd = cmd
            _r = r
            ReDim _types(r.FieldCount - 1)
            For i As Integer = 0 To _types.Length - 1
                _types(i) = jet.ColumnType(i, r.GetDataTypeName(i), r.GetName(i))
            Next
        End Sub

        ''' <summary>
        ''' SQLite's schema with Jet's types and sizes: Memo (TEXT) is long, no catalog or schema
        ''' names.
        ''' </summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Dim st As DataTable = _r.GetSchemaTable()
            For Each row As DataRow In st.Rows
                Dim t As Type = _types(CInt(row("ColumnOrdinal")))
                row("DataType") = t
                If t Is GetType(String) Then
                    If Not _r.GetDataTypeName(CInt(row("ColumnOrdinal"))).Contains("(") Then
                        row("ColumnSize") = 536870910
                        row("IsLong") = True
                    End If
                ElseIf t Is GetType(Integer) Then
                    row("ColumnSize") = 4
                ElseIf t Is GetType(Boolean) Then
                    row("ColumnSize") = 2
                Else
                    row("ColumnSize") = 8
                End If
                row("BaseCatalogName") = DBNull.Value
                row("BaseSchemaName") = DBNull.Value
            Next
            Return st
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Dim v As Object
            Try
                v = _r.GetValue(ordinal)
            Catch ex As SqliteException
                Throw OleDbException.FromSqlite(ex)
            End Try
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            Dim t As Type = _types(ordinal)
            If t Is GetType(Date) Then
                If TypeOf v Is Date Then Return v
                Return Date.Parse(Convert.ToString(v, CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
            End If
            If t Is GetType(String) AndAlso TypeOf v Is Date Then Return JetSql.SqlDate(DirectCast(v, Date))
            Return Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function Read() As Boolean
            Try
                Return _r.Read()
            Catch ex As SqliteException
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Function

        Public Overrides Sub Close()
            If _r.IsClosed Then Return
            _r.Close()
            _cmd.Dispose()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _types(ordinal)
        End Function

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _r.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return _r.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return _r.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetValues(values As Object()) As Integer
            Dim n As Integer = Math.Min(values.Length, _types.Length)
            For i As Integer = 0 To n - 1 : values(i) = GetValue(i) : Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return _r.IsDBNull(ordinal)
        End Function

        Public Overrides Function NextResult() As Boolean
            ' Always False: each command here yields a single result set. The real reader moves on
            ' to the next one when a batch returns several.
            Return False
        End Function

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _types.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _r.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _r.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _r.RecordsAffected
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            ' Throws in this stub. The real reader copies bytes of a binary column into the buffer
            ' and returns the count.
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return CChar(CStr(GetValue(ordinal)))
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            ' Throws in this stub. The real reader copies characters of a text column into the
            ' buffer and returns the count.
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            ' Throws in this stub. The real reader returns a GUID column's value.
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function
    End Class

End Namespace
