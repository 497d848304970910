' Stand-in for SQL Server through its OLE DB provider, which can't be had here (and Mono's own
' System.Data.OleDb is not implemented): the members that the maintenance page calls, handed on to
' SQLite through Mono.Data.Sqlite. The Provider keyword of the connection string is dropped.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(connectionString As String)
            Dim builder As New DbConnectionStringBuilder() With {.ConnectionString = connectionString}
            builder.Remove("Provider")
            Connection = New SqliteConnection(builder.ConnectionString)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly Command As SqliteCommand

        Public Sub New(commandText As String, connection As OleDbConnection)
            Command = New SqliteCommand(commandText, connection.Connection)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Command.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Command.Dispose()
        End Sub

    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Reader.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Reader.Dispose()
        End Sub

    End Class

End Namespace
