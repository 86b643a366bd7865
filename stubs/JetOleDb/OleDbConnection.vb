' Stand-in for System.Data.OleDb's OleDbConnection, OleDbTransaction and OleDbException with the
' Jet 4.0 provider: opens the database file named by DATA SOURCE with SQLite (Mono.Data.Sqlite).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' A connection to the database file of a Jet connection string ("PROVIDER = ...;DATA SOURCE = path").
    ''' A missing file or a file that is not a database fails to open.
    ''' </summary>
    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New SqliteConnectionStringBuilder
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim.Equals("DATA SOURCE", StringComparison.OrdinalIgnoreCase) Then
                    builder.DataSource = pair(1).Trim
                End If
            Next
            builder.FailIfMissing = True
            Inner = New SqliteConnection(builder.ConnectionString)
        End Sub

        Public Sub Open()
            Try
                Inner.Open()
                ' Jet refuses a file that is not a database when opening it; SQLite only on first read.
                Using cmd As New SqliteCommand("SELECT count(*) FROM sqlite_master", Inner)
                    cmd.ExecuteScalar()
                End Using
            Catch ex As Exception
                Inner.Close()
                Throw New OleDbException(ex)
            End Try
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    ''' <summary>A transaction on one connection; disposing it uncommitted rolls it back.</summary>
    Public Class OleDbTransaction
        Implements IDisposable

        Friend ReadOnly Inner As SqliteTransaction
        Private ReadOnly _connection As OleDbConnection

        Friend Sub New(ByVal connection As OleDbConnection)
            _connection = connection
            Inner = connection.Inner.BeginTransaction
        End Sub

        Public ReadOnly Property Connection() As OleDbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

    End Class

    ''' <summary>The provider's error, carrying the SQLite message.</summary>
    Public Class OleDbException
        Inherits Common.DbException

        Friend Sub New(ByVal inner As Exception)
            MyBase.New(inner.Message, inner)
        End Sub

    End Class

End Namespace
