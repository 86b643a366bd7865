' Stand-in for System.Data.OleDb's OleDbCommand, OleDbParameter(Collection), OleDbDataReader and
' OleDbDataAdapter with the Jet 4.0 provider: runs the program's Jet SQL on SQLite (Mono.Data.Sqlite),
' binding ? by position, and gives results Jet's column types.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>A Jet SQL statement; parameters bind to the ? placeholders by position, extra ones are ignored.</summary>
    Public Class OleDbCommand
        Implements IDisposable

        ''' <summary>
        ''' CommandType and CommandTimeout are kept but never read in this stub, whereas
        ''' OleDbCommand uses both when it runs the command.
        ''' </summary>
        Public Property CommandText As String
        Public Property CommandType As CommandType
        Public Property CommandTimeout As Integer
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection
        Private _transaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            _transaction = transaction
        End Sub

        Friend Function CreateSqlite() As SqliteCommand
            Dim count As Integer
            Dim cmd As New SqliteCommand(JetSql.Translate(CommandText, count), Connection.Inner)
            If _transaction IsNot Nothing Then cmd.Transaction = _transaction.Inner
            For i As Integer = 0 To Math.Min(count, Parameters.Count) - 1
                cmd.Parameters.Add(New SqliteParameter With {.Value = JetSql.ToSqlite(Parameters(i))})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Using cmd As SqliteCommand = CreateSqlite()
                    Return cmd.ExecuteNonQuery
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        ''' <summary>The first column of the first row, Nothing when there is no row; whole numbers as Integer.</summary>
        Public Function ExecuteScalar() As Object
            Try
                Using cmd As SqliteCommand = CreateSqlite()
                    Dim result As Object = cmd.ExecuteScalar
                    If TypeOf result Is Long AndAlso CLng(result) <= Integer.MaxValue AndAlso CLng(result) >= Integer.MinValue Then Return CInt(result)
                    Return result
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        ''' <summary>
        ''' The behavior argument is ignored here; OleDbCommand applies it, so
        ''' CommandBehavior.CloseConnection, for one, would close the connection when the reader
        ''' closes.
        ''' </summary>
        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Try
                Return New OleDbDataReader(CreateSqlite.ExecuteReader())
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        ''' <summary>
        ''' An empty body in this stub, where OleDbCommand's Dispose releases the command's provider
        ''' resources.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    ''' <summary>A value for one ? placeholder; the name is not used.</summary>
    Public Class OleDbParameter
        Public Property Value As Object
        ''' <summary>
        ''' OleDbType keeps its default unless set, unlike OleDbParameter, which infers it from
        ''' Value.
        ''' </summary>
        Public Property OleDbType As OleDbType
        Public Property ParameterName As String

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Shadows Function Add(ByVal value As OleDbParameter) As OleDbParameter
            MyBase.Add(value)
            Return value
        End Function
    End Class

    ''' <summary>Reports the columns of a result with Jet's provider types and sizes.</summary>
    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly _reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            _reader = reader
        End Sub

        ''' <summary>
        ''' Only five schema columns are filled here; OleDbDataReader's schema table has many more,
        ''' such as AllowDBNull, IsKey and NumericPrecision.
        ''' </summary>
        Public Function GetSchemaTable() As DataTable
            Dim table As New DataTable("SchemaTable")
            table.Columns.Add("ColumnName", GetType(String))
            table.Columns.Add("ColumnOrdinal", GetType(Integer))
            table.Columns.Add("ColumnSize", GetType(Integer))
            table.Columns.Add("DataType", GetType(Type))
            table.Columns.Add("ProviderType", GetType(Integer))
            For i As Integer = 0 To _reader.FieldCount - 1
                Dim declared As String = _reader.GetDataTypeName(i)
                table.Rows.Add(_reader.GetName(i), i, JetSql.JetSize(declared), JetSql.ClrType(JetSql.JetType(declared)), CInt(JetSql.JetType(declared)))
            Next
            Return table
        End Function

        Public Sub Close()
            _reader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _reader.Dispose()
        End Sub

    End Class

    ''' <summary>Fills a DataSet's first table, named "Table", with typed columns even when there are no rows.</summary>
    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly _selectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            _selectCommand = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Dim conn As OleDbConnection = _selectCommand.Connection
            Dim wasClosed As Boolean = conn.Inner.State <> ConnectionState.Open
            If wasClosed Then conn.Open()
            Try
                Dim table As DataTable = If(dataSet.Tables.Contains("Table"), dataSet.Tables("Table"), dataSet.Tables.Add("Table"))
                Dim rows As New List(Of Object())
                Dim names As New List(Of String)
                Dim declared As New List(Of String)
                Using cmd As SqliteCommand = _selectCommand.CreateSqlite, r As SqliteDataReader = cmd.ExecuteReader
                    For i As Integer = 0 To r.FieldCount - 1
                        ' a repeated column name gets a number, as in Jet's results
                        Dim name As String = r.GetName(i)
                        ' A third Name becomes Name11 here, where a DataAdapter numbers repeats
                        ' Name1, Name2.
                        While names.Contains(name, StringComparer.OrdinalIgnoreCase)
                            name &= "1"
                        End While
                        names.Add(name)
                        declared.Add(r.GetDataTypeName(i))
                    Next
                    While r.Read
                        Dim values(r.FieldCount - 1) As Object
                        r.GetValues(values)
                        rows.Add(values)
                    End While
                End Using
                For i As Integer = 0 To names.Count - 1
                    Dim col As Integer = i
                    Dim t As Type
                    If String.IsNullOrEmpty(declared(i)) Then
                        t = JetSql.ComputedType(names(i), From v In rows Where Not Convert.IsDBNull(v(col)) Select v(col))
                    Else
                        t = JetSql.ClrType(JetSql.JetType(declared(i)))
                    End If
                    table.Columns.Add(names(i), t)
                Next
                For Each values As Object() In rows
                    For i As Integer = 0 To values.Length - 1
                        Dim t As Type = table.Columns(i).DataType
                        If Not Convert.IsDBNull(values(i)) AndAlso values(i).GetType IsNot t Then values(i) = Convert.ChangeType(values(i), t, Globalization.CultureInfo.InvariantCulture)
                    Next
                    table.LoadDataRow(values, True)
                Next
                Return rows.Count
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            Finally
                If wasClosed Then conn.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
