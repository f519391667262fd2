' Stand-in for Microsoft Jet's OLE DB provider (Microsoft.Jet.OLEDB.4.0), handing the work to
' SQLite through Mono.Data.Sqlite. Compiled into the program where Jet does not exist; only what
' the program calls is here. This file: errors, with Jet's error numbers as SQLState.
Option Strict On
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' An error of the provider. Errors(0).SQLState holds Jet's error number: 3022 for a duplicate
    ''' value in a unique index or key, 3024 for a missing file, 3343 for a file that is not a
    ''' database, 3045 for a file in use, 3061 for a missing parameter value, 3000 for the rest.
    ''' </summary>
    Public NotInheritable Class OleDbException
        Inherits DbException

        Private ReadOnly _errors As OleDbErrorCollection

        Friend Sub New(message As String, sqlState As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
            HResult = &H80004005
            Dim native As Integer = 0
            If TypeOf inner Is SqliteException Then native = CInt(DirectCast(inner, SqliteException).ErrorCode)
            _errors = New OleDbErrorCollection(New OleDbError(message, sqlState, native))
        End Sub

        Public ReadOnly Property Errors As OleDbErrorCollection
            Get
                Return _errors
            End Get
        End Property

        ''' <summary>Jet's error for what SQLite reported.</summary>
        Friend Shared Function FromSqlite(ex As SqliteException) As OleDbException
            Select Case ex.ErrorCode
                Case SQLiteErrorCode.Constraint
                    If ex.Message.Contains("UNIQUE") OrElse ex.Message.Contains("PRIMARY KEY") Then
                        Return New OleDbException("The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship.", "3022", ex)
                    End If
                Case SQLiteErrorCode.NotADatabase, SQLiteErrorCode.Corrupt
                    Return New OleDbException("Unrecognized database format.", "3343", ex)
            End Select
            Return New OleDbException(ex.Message, "3000", ex)
        End Function
    End Class

    Public NotInheritable Class OleDbErrorCollection
        Private ReadOnly _items As OleDbError()

        Friend Sub New(ParamArray items As OleDbError())
            _items = items
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As OleDbError
            Get
                Return _items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Length
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbError
        Private ReadOnly _message As String, _sqlState As String, _nativeError As Integer

        Friend Sub New(message As String, sqlState As String, nativeError As Integer)
            _message = message
            _sqlState = sqlState
            _nativeError = nativeError
        End Sub

        Public ReadOnly Property Message As String
            Get
                Return _message
            End Get
        End Property

        Public ReadOnly Property SQLState As String
            Get
                Return _sqlState
            End Get
        End Property

        Public ReadOnly Property NativeError As Integer
            Get
                Return _nativeError
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return _message
        End Function
    End Class

End Namespace
