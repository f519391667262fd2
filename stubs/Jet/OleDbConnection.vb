' Stand-in for Microsoft Jet's OLE DB provider (Microsoft.Jet.OLEDB.4.0), handing the work to
' SQLite through Mono.Data.Sqlite. Compiled into the program where Jet does not exist; only what
' the program calls is here. This file: the connection and its transactions.
Option Strict On
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.IO
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A Jet connection: "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=file". The file is a SQLite
    ''' database. Saved queries are read from the file's MSysQueries table (Name, SQL) on Open.
    ''' </summary>
    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _dataSource As String = ""
        Private _lockPath As String
        Friend Sqlite As SqliteConnection
        Friend SavedQueries As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
                Dim b As New DbConnectionStringBuilder()
                b.ConnectionString = _connectionString
                Dim ds As Object = Nothing
                _dataSource = If(b.TryGetValue("Data Source", ds), CStr(ds), "")
            End Set
        End Property

        ''' <summary>The Data Source as given, "" for a connection with none.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Return _dataSource
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>
        ''' Fails with an OleDbException on a missing file, on a file that is not a database and on a
        ''' file that another process has open.
        ''' </summary>
        Public Overrides Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = _dataSource
            If Path.DirectorySeparatorChar <> "\"c Then file = file.Replace("\"c, "/"c)
            If file = "" OrElse Not IO.File.Exists(file) Then
                Throw New OleDbException("Could not find file '" & _dataSource & "'.", "3024")
            End If
            file = Path.GetFullPath(file)
            Lock(file)
            Dim cn As New SqliteConnection("Data Source=" & file & ";FailIfMissing=True;Pooling=False")
            Try
                cn.Open()
                ' Reading the schema fails here on a file that is not a database.
                Dim hasQueries As Boolean
                Using cmd As New SqliteCommand("SELECT count(*) FROM sqlite_master WHERE type='table' AND name='MSysQueries'", cn)
                    hasQueries = CLng(cmd.ExecuteScalar()) > 0
                End Using
                SavedQueries.Clear()
                If hasQueries Then
                    Using cmd As New SqliteCommand("SELECT Name, SQL FROM MSysQueries", cn)
                        Using r = cmd.ExecuteReader()
                            While r.Read()
                                SavedQueries(r.GetString(0)) = r.GetString(1)
                            End While
                        End Using
                    End Using
                End If
            Catch ex As SqliteException
                cn.Dispose()
                Unlock()
                Throw New OleDbException("Unrecognized database format '" & _dataSource & "'.", "3343", ex)
            End Try
            Sqlite = cn
        End Sub

        ''' <summary>Closes the SQLite file for real: no pool keeps it.</summary>
        Public Overrides Sub Close()
            If Sqlite Is Nothing Then Return
            Sqlite.Close()
            Sqlite.Dispose()
            Sqlite = Nothing
            Unlock()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me, 0)
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return BeginTransaction()
        End Function

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>Runs a statement of the stand-in's own (transactions).</summary>
        Friend Sub Run(sql As String)
            If Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            Using cmd As New SqliteCommand(sql, Sqlite)
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw OleDbException.FromSqlite(ex)
                End Try
            End Using
        End Sub

#Region "One process at a time"
        ' On Windows, Jet keeps the file open, and the program's own check (a FileStream opened with
        ' FileShare.None) then sees a file in use by another copy of the program. Mono cannot see
        ' another process's open files, so the stand-in holds an advisory lock (flock) on the file
        ' while any connection of this process has it open: another process fails to open it.

        Private Shared ReadOnly Locks As New Dictionary(Of String, Integer())  ' file → {fd, users}

        <DllImport("libc", EntryPoint:="open", SetLastError:=True)>
        Private Shared Function LibcOpen(path As String, flags As Integer) As Integer
        End Function
        <DllImport("libc", EntryPoint:="flock")>
        Private Shared Function LibcFlock(fd As Integer, operation As Integer) As Integer
        End Function
        <DllImport("libc", EntryPoint:="close")>
        Private Shared Function LibcClose(fd As Integer) As Integer
        End Function

        Private Sub Lock(file As String)
            If Path.DirectorySeparatorChar = "\"c Then Return
            SyncLock Locks
                Dim l As Integer() = Nothing
                If Not Locks.TryGetValue(file, l) Then
                    Const O_RDONLY_CLOEXEC As Integer = &H80000, LOCK_EX_NB As Integer = 2 Or 4
                    Dim fd As Integer = LibcOpen(file, O_RDONLY_CLOEXEC)
                    If fd >= 0 AndAlso LibcFlock(fd, LOCK_EX_NB) <> 0 Then
                        LibcClose(fd)
                        Throw New OleDbException("Could not use '" & _dataSource & "'; file already in use.", "3045")
                    End If
                    l = {fd, 0}
                    Locks(file) = l
                End If
                l(1) += 1
            End SyncLock
            _lockPath = file
        End Sub

        Private Sub Unlock()
            If _lockPath Is Nothing Then Return
            SyncLock Locks
                Dim l As Integer() = Locks(_lockPath)
                l(1) -= 1
                If l(1) = 0 Then
                    If l(0) >= 0 Then LibcClose(l(0))
                    Locks.Remove(_lockPath)
                End If
            End SyncLock
            _lockPath = Nothing
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' A Jet transaction: BEGIN ... COMMIT/ROLLBACK. Begin opens a nested one, a SQLite savepoint.
    ''' </summary>
    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Private ReadOnly _level As Integer
        Private _done As Boolean

        Friend Sub New(connection As OleDbConnection, level As Integer)
            _connection = connection
            _level = level
            connection.Run(If(level = 0, "BEGIN", "SAVEPOINT jet" & level))
        End Sub

        ''' <summary>A transaction nested in this one.</summary>
        Public Function Begin() As OleDbTransaction
            Return New OleDbTransaction(_connection, _level + 1)
        End Function

        Public Overrides Sub Commit()
            Finish()
            _connection.Run(If(_level = 0, "COMMIT", "RELEASE jet" & _level))
        End Sub

        Public Overrides Sub Rollback()
            Finish()
            If _level = 0 Then
                _connection.Run("ROLLBACK")
            Else
                _connection.Run("ROLLBACK TO jet" & _level)
                _connection.Run("RELEASE jet" & _level)
            End If
        End Sub

        Private Sub Finish()
            If _done Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            _done = True
        End Sub

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return IsolationLevel.ReadCommitted
            End Get
        End Property
    End Class

End Namespace
