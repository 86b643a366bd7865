' Wraps OleDb data access around one stored connection string, with each call opening its own
' short-lived connection, running SQL and closing it. GetSchemaTable lazily caches each table's
' column schema, and IsValidTableColumn reads that cache so GetInsertCommand and GetUpdateCommand
' skip DataRow columns the database table lacks. The commands they build are meant to be run
' through ExecuteInsertQuery or ExecuteNonQuery(cmd). The cache is only refreshed after
' ResetSchemaTables. Parameters are positional "?" markers, and the shared GetParameter helpers
' build typed parameters that map empty, zero or default values to DBNull.
Imports System.Data.OleDb
Imports System.Text

Public Class DataHelper

#Region "Declarations"
    Private _connectionString As String
    'to hold Table schema
    Private _schemaTables As New Dictionary(Of String, DataTable)

#End Region

#Region "Constructors"

    Friend Sub New(ByVal connectionString As String)
        _connectionString = connectionString
    End Sub

#End Region

#Region "Properties"

    Friend ReadOnly Property ConnectionString() As String
        Get
            Return _connectionString
        End Get
    End Property

    'non dependent on an instance variable
    Friend Shared Function VerifyCanConnect(ByVal connectionString As String) As Boolean

        ' Opening the connection is the whole test; no command is run against the database.
        Using con As New OleDbConnection(connectionString)
            Try
                con.Open()
            Catch ex As Exception
                ' Any open failure is rewrapped with the provider's message appended, so the
                ' function either throws or returns True and never returns False.
                Throw New Exception(String.Format("Unable to Connect using the provided connection string.{0}{0}{1}", vbCrLf, ex.Message))
            End Try
            con.Close()
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Only checks that the table and the named column exist; the query result is discarded and
    ''' zero matching rows still counts as valid.
    ''' </summary>
    Friend Function VerifyDatabaseFile(ByVal tableName As String, ByVal intPkFieldName As String) As Boolean
        'open and verify that you have the level table with a valid table structure

        Dim command As String = String.Format("Select TOP 1 {1} from {0} where {1}=0", tableName, intPkFieldName)

        Using conn As New OleDbConnection(_connectionString)
            Using cmd As New OleDbCommand(command, conn)
                ' CommandTimeout is in seconds, so this allows 2000 seconds before the provider
                ' gives up.
                cmd.CommandTimeout = 2000
                Try
                    ' The two Try blocks give different messages: a failed open means the file
                    ' itself cannot be used, and a failed query means the table or column is
                    ' missing.
                    conn.Open()
                Catch ex As Exception
                    Throw New Exception(String.Format("Invalid database file.{0}{0}{1}", vbCrLf, ex.Message))
                End Try
                'make sure you can query the default table
                Try
                    cmd.ExecuteScalar()
                Catch ex As Exception
                    Throw New Exception(String.Format("Invalid database file.{0}{0}Required database elements are missing.", vbCrLf))
                End Try
                conn.Close()
            End Using
        End Using

        Return True

    End Function

    ''' <summary>
    ''' Clears the cached schemas, which is needed after table structures change because
    ''' GetSchemaTable never re-reads a table it has already cached.
    ''' </summary>
    Friend Sub ResetSchemaTables()
        _schemaTables = New Dictionary(Of String, DataTable)

    End Sub

    Public Function GetSchemaTable(ByVal tableName As String) As DataTable
        ' A miss runs "SELECT * from table" with KeyInfo and keeps only the reader's schema, so no
        ' data rows are read; later calls for the same name reuse the cached table.
        If Not _schemaTables.ContainsKey(tableName.ToLower) Then
            Dim newTable As DataTable = Nothing

            Using conn As New OleDbConnection(_connectionString)
                Using cmd As New OleDbCommand(String.Format("SELECT * from {0}", tableName), conn)
                    conn.Open()
                    Using r As OleDbDataReader = cmd.ExecuteReader(System.Data.CommandBehavior.KeyInfo)
                        newTable = r.GetSchemaTable
                        r.Close()
                    End Using
                    conn.Close()
                End Using
            End Using

            With newTable
                ' Keying the schema table on its ColumnName column lets Rows.Find look a column up
                ' by name, which IsValidTableColumn relies on.
                .PrimaryKey = New DataColumn() {newTable.Columns("ColumnName")}
                _schemaTables.Add(tableName.ToLower, newTable)
            End With

        End If

        Return _schemaTables(tableName.ToLower)

    End Function

    Private Function IsValidTableColumn(ByVal tableName As String, ByVal columnName As String) As Boolean
        Dim table As DataTable = GetSchemaTable(tableName)

        If Not IsNothing(table) Then
            ' Find returns Nothing when no schema row has that column name; a column named "Col"
            ' is also found as "col", because DataTable comparisons are case-insensitive by
            ' default.
            Return (Not IsNothing(table.Rows.Find(columnName)))
        End If

    End Function

#End Region

#Region "SELECT"

    'use outputParam.Value to get output param value
    Public Function ExecuteScalar(ByVal sql As String, ByVal params() As OleDbParameter) As Object
        Using conn As New OleDbConnection(_connectionString)
            Using comm As New OleDbCommand(sql, conn)
                'add any parameters
                If Not IsNothing(params) Then
                    For Each param As OleDbParameter In params
                        comm.Parameters.Add(param)
                    Next
                End If
                comm.CommandTimeout = 2000

                conn.Open()

                ' ExecuteScalar returns the first column of the first row, or Nothing when the
                ' query returns no rows.
                Dim result As Object = comm.ExecuteScalar

                conn.Close()

                ' Clearing detaches the caller's parameter objects, because an OleDbParameter can
                ' belong to only one command's collection at a time and these may be added to
                ' another command.
                comm.Parameters.Clear()

                Return result
            End Using
        End Using
    End Function
    Public Function ExecuteScalar(ByVal sql As String) As Object
        Return ExecuteScalar(sql, Nothing)
    End Function

    ''' <summary>
    ''' Returns the first row of the first result table, or Nothing when the query yields no rows.
    ''' </summary>
    Public Function ExecuteDataRow(ByVal sql As String) As DataRow
        Dim table As DataTable = ExecuteDatatable(sql)
        If Not IsNothing(table) AndAlso table.Rows.Count > 0 Then
            Return table.Rows(0)
        End If
        Return Nothing
    End Function

    Public Function ExecuteDatatable(ByVal sql As String) As DataTable
        Dim dataSet As DataSet = ExecuteDataset(sql)
        ' A statement that returns no result set leaves the DataSet with zero tables, so this
        ' returns Nothing.
        If Not IsNothing(dataSet) AndAlso dataSet.Tables.Count > 0 Then
            Return dataSet.Tables(0)
        End If
        Return Nothing
    End Function

    Public Function ExecuteDataset(ByVal sql As String) As DataSet
        Return ExecuteDataset(sql, Nothing)
    End Function

    Public Function ExecuteDataset(ByVal sql As String, ByVal params() As OleDbParameter) As DataSet
        Dim results As New DataSet

        Using connection As New OleDbConnection(_connectionString)
            Using command As New OleDbCommand(sql, connection)
                command.CommandType = CommandType.Text
                'need to add parameters prior to adapter in order to maintain data retrieval order
                If Not IsNothing(params) Then
                    For Each param As OleDbParameter In params
                        command.Parameters.Add(param)
                    Next
                End If
                Using adapter As New OleDbDataAdapter(command)
                    ' Fill opens and closes the closed connection itself, so no explicit Open is
                    ' needed here.
                    adapter.Fill(results)
                    command.Parameters.Clear()
                End Using
            End Using
        End Using
        Return results
    End Function

#End Region

#Region "UPDATE"

    ''' <summary>
    ''' Runs on the transaction's own connection, which must already be open; committing or rolling
    ''' back is up to the caller.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal trans As OleDbTransaction, ByVal cmdType As System.Data.CommandType, ByVal commandText As String) As Integer
        Dim res As Integer
        Using command As New OleDbCommand(commandText, trans.Connection, trans)
            command.CommandType = cmdType
            command.CommandTimeout = 2000
            res = command.ExecuteNonQuery
        End Using

        Return res

    End Function

    Public Function ExecuteNonQuery(ByVal sqlList As List(Of String)) As Integer

        Using connection As New OleDbConnection(_connectionString)
            connection.Open()
            ' All statements share one transaction; if any statement throws, Commit is skipped and
            ' disposing the uncommitted transaction rolls back the earlier ones.
            Using trans As OleDbTransaction = connection.BeginTransaction
                For Each sql As String In sqlList
                    ' Uses the function's implicit return variable as an accumulator, so the
                    ' result is the total rows affected across the list, for example 2 + 0 + 1 =
                    ' 3; an empty list returns 0.
                    ExecuteNonQuery += ExecuteNonQuery(trans, CommandType.Text, sql)
                Next
                trans.Commit()
            End Using
            connection.Close()
        End Using

    End Function

    Public Function ExecuteNonQuery(ByVal sql As String) As Integer

        Dim res As Integer

        Using connection As New OleDbConnection(_connectionString)
            Using command As New OleDbCommand(sql, connection)
                command.CommandType = CommandType.Text
                command.CommandTimeout = 2000
                connection.Open()
                res = command.ExecuteNonQuery
                connection.Close()
            End Using
        End Using
        Return res

    End Function

    Public Function ExecuteNonQuery(ByVal sql As String, ByVal ParamArray params() As OleDbParameter) As Integer
        Dim res As Integer

        Using connection As New OleDbConnection(_connectionString)
            Using command As New OleDbCommand(sql, connection)
                command.CommandType = CommandType.Text
                For Each param As OleDbParameter In params
                    command.Parameters.Add(param)
                Next
                command.CommandTimeout = 2000

                connection.Open()
                res = command.ExecuteNonQuery
                connection.Close()
                command.Parameters.Clear()
            End Using
        End Using
        Return res

    End Function

    ''' <summary>
    ''' Attaches the caller's prepared command, such as one from GetInsertCommand or
    ''' GetUpdateCommand, to a fresh connection; the command is not disposed here.
    ''' </summary>
    Public Function ExecuteNonQuery(ByVal cmd As OleDbCommand) As Integer
        Dim res As Integer
        Using connection As New OleDbConnection(_connectionString)
            cmd.Connection = connection
            connection.Open()
            res = cmd.ExecuteNonQuery
            connection.Close()
        End Using
        Return res

    End Function

    Public Function ExecuteInsertQuery(ByVal cmd As OleDbCommand) As Integer
        Dim res As Integer = 0
        Using connection As New OleDbConnection(_connectionString)
            cmd.Connection = connection
            connection.Open()
            res = cmd.ExecuteNonQuery
            ' When no row was inserted, the function returns 0 rather than an ID.
            If res > 0 Then 'get last id
                ' @@IDENTITY is read on the same open connection as the insert, so it returns the
                ' autonumber that this insert generated; the function then returns that ID instead
                ' of the row count.
                Using idCmd As New OleDbCommand("SELECT @@IDENTITY", connection)
                    res = CInt(idCmd.ExecuteScalar)
                End Using
            End If
            connection.Close()
        End Using
        Return res
    End Function

    Public Function ExecuteInsertQuery(ByVal sql As String, ByVal ParamArray params() As OleDbParameter) As Integer
        Dim res As Integer = 0

        Using cmd As New OleDbCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sql
            cmd.CommandTimeout = 2000
            ' A ParamArray argument receives an empty array when no parameters are passed, so the
            ' loop simply adds nothing.
            If Not IsNothing(params) Then
                For Each param As OleDbParameter In params
                    cmd.Parameters.Add(param)
                Next
            End If
            res = ExecuteInsertQuery(cmd)
        End Using
        Return res

    End Function

    Public Function GetInsertCommand(ByVal row As DataRow, ByVal tableName As String) As OleDbCommand

        Dim sql As New StringBuilder
        Dim valueString As New StringBuilder
        Dim result As New OleDbCommand
        Dim param As OleDbParameter
        If String.IsNullOrEmpty(tableName) Then
            tableName = row.Table.TableName
        End If
        For Each col As DataColumn In row.Table.Columns
            ' Autoincrement columns, null values and columns the database table lacks are left out
            ' so the database fills in defaults; for example, ID (autoincrement), Name="A",
            ' Created=a date and Note=DBNull produce "INSERT INTO t (Name, Created) VALUES (?,
            ' ?)".
            If Not col.AutoIncrement AndAlso Not Convert.IsDBNull(row.Item(col.ColumnName)) AndAlso IsValidTableColumn(tableName, col.ColumnName) Then
                If sql.Length > 0 Then
                    sql.Append(", ")
                    valueString.Append(", ")
                End If
                sql.Append(col.ColumnName)
                'add a parameter for each value, typed as date for date columns
                valueString.Append("?")
                ' OleDb binds parameters by position, so each parameter is added in the same order
                ' as its "?" in the VALUES list.
                param = New OleDbParameter(col.ColumnName, row.Item(col.ColumnName))
                If col.DataType.ToString = "System.DateTime" Then
                    param.OleDbType = OleDbType.DBDate
                End If
                result.Parameters.Add(param)

            End If
        Next
        ' When no column qualifies, Nothing is returned instead of a command with an empty column
        ' list.
        If result.Parameters.Count = 0 Then
            Return Nothing
        End If

        sql.Insert(0, String.Format("INSERT INTO {0} (", tableName))
        sql.AppendFormat(") VALUES ({0})", valueString.ToString)

        result.CommandText = sql.ToString
        Return result

    End Function

    Public Function GetUpdateCommand(ByVal row As DataRow, ByVal tableName As String) As OleDbCommand
        Dim sql As New StringBuilder
        Dim result As New OleDbCommand
        Dim pkFieldName As String = Nothing
        Dim pkValue As String = Nothing
        Dim param As OleDbParameter

        If String.IsNullOrEmpty(tableName) Then
            tableName = row.Table.TableName
        End If
        For Each col As DataColumn In row.Table.Columns
            Dim fieldName As String = col.ColumnName
            If Not IsValidTableColumn(tableName, fieldName) Then
                Continue For
            End If

            ' The column at ordinal 0 is used only in the WHERE clause; it is kept out of the SET
            ' list.
            If col.Ordinal = 0 Then
                'assume first field is always the PK
                pkFieldName = fieldName
                Continue For
            End If
            '-no need to update pk
            If Not col.AutoIncrement Then
                If sql.Length > 0 Then
                    sql.Append(", ")
                End If
                ' Unlike inserts, null values are included here, so a DBNull in the row sets that
                ' field to NULL.
                sql.Append(String.Format("{0}=?", fieldName))

                param = New OleDbParameter(col.ColumnName, row.Item(col.ColumnName))
                If col.DataType.ToString = "System.DateTime" Then
                    param.OleDbType = OleDbType.DBDate
                End If
                result.Parameters.Add(param)
            End If
        Next

        sql.Insert(0, String.Format("UPDATE {0} SET ", tableName))
        sql.AppendFormat(" WHERE {0}=?", pkFieldName)

        result.CommandText = sql.ToString
        ' The key parameter is added last to match the position of the final "?" in the WHERE
        ' clause; the SET parameters precede it in column order.
        param = New OleDbParameter(pkFieldName, row.Item(pkFieldName))
        result.Parameters.Add(param)

        Return result

    End Function
#End Region

#Region "Sql Parameters"
    'pass the result of this function to additional parameters list
    Public Shared Function GetParameter(ByVal name As String, ByVal value As Date) As OleDbParameter
        Dim result As New OleDbParameter(name, value)
        result.OleDbType = OleDbType.Date
        ' Comparing a Date to Nothing tests for the default value of 1/1/0001, so an unset date is
        ' stored as NULL.
        If value = Nothing Then
            result.Value = Convert.DBNull
        End If

        Return result
    End Function

    'pass the result of this function to additional parameters list
    Public Shared Function GetParameter(ByVal name As String, ByVal value As String, ByVal setNullIfEmpty As Boolean) As OleDbParameter
        Dim result As New OleDbParameter(name, value)
        ' Both Nothing and "" become DBNull when the flag is set; without the flag, an empty
        ' string is passed through as is.
        If setNullIfEmpty AndAlso String.IsNullOrEmpty(value) Then
            result.Value = Convert.DBNull
        End If

        Return result
    End Function

    Public Shared Function GetParameter(ByVal name As String, ByVal value As Integer) As OleDbParameter
        Dim result As New OleDbParameter(name, value)
        result.OleDbType = OleDbType.Integer
        Return result
    End Function

    'pass the result of this function to additional parameters list
    Public Shared Function GetParameter(ByVal name As String, ByVal value As Integer, ByVal setNullIfZero As Boolean) As OleDbParameter
        ' A zero value becomes a NULL that is still typed Integer, which suits optional
        ' foreign-key fields where 0 means none.
        If setNullIfZero AndAlso value = 0 Then
            Dim result As New OleDbParameter(name, Convert.DBNull)
            result.OleDbType = OleDbType.Integer
            Return result
        End If

        Dim param As New OleDbParameter(name, value)
        param.OleDbType = OleDbType.Integer
        Return param

    End Function
#End Region

End Class
