Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Training_Manager_3.Customization

Public Class Employee : Inherits ViewDataBase

    ''' <summary>
    ''' Fixes the base view's identity for employees: view type Employee, display name "Employee",
    ''' table tblEmployee, key column EmployeeID and title column EmployeeName.
    ''' </summary>
    Public Sub New(ByVal connectionInfo As ConnectionInfo)
        MyBase.New(connectionInfo, ViewDataBase.ViewTypes.Employee, "Employee", "tblEmployee", "EmployeeID", "EmployeeName")
    End Sub

    ''' <summary>
    ''' This overload takes no sort from the caller. Passing String.Empty and SortOrder.None makes
    ''' the full overload fall back to ordering by EmployeeName.
    ''' </summary>
    Public Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String) As System.Data.DataSet
        Return GetQueriedData(queryID, params, String.Empty, SortOrder.None)
    End Function

    ''' <summary>
    ''' Builds one SELECT over tblEmployee whose WHERE part depends on queryID. Zero and the
    ''' negative values in BuiltInQueries are fixed filters; any other value is treated as a saved
    ''' custom query. The sort text is pasted into the SQL as given, so it must be a valid column
    ''' expression.
    ''' </summary>
    Public Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String, ByVal sort As String, ByVal sortorder As System.Windows.Forms.SortOrder) As System.Data.DataSet
        Dim sql As String = "SELECT * from tblEmployee "
        Dim wc As String
        Dim daysOut As Integer
        Dim roleID As Integer
        Select Case queryID
            ' With queryID 0 no WHERE is added, so every employee is returned.
            Case BuiltInQueries.all : 'do nothing
            Case BuiltInQueries.ExpiredTraining
                ' Now() is evaluated by the database engine, so "expired" is judged at query time
                ' against the engine's clock.
                sql = sql & "WHERE EmployeeID IN (SELECT employeeID FROM tblEmployeeTraining WHERE ExpirationDate < Now())"
            Case BuiltInQueries.ExpiringTraining
                ' A missing or non-numeric params leaves daysOut at 0, which makes this filter the
                ' same as ExpiredTraining. For example, params "30" gives ExpirationDate <
                ' (Now()+30): training already expired or expiring within 30 days.
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    daysOut = CInt(params)
                End If
                sql = sql & String.Format("WHERE EmployeeID IN (SELECT employeeID FROM tblEmployeeTraining WHERE ExpirationDate < (Now()+{0}))", daysOut)
            Case BuiltInQueries.InRole
                ' A missing or non-numeric params leaves roleID at 0, so the subquery tests
                ' RoleID=0.
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    roleID = CInt(params)
                End If
                sql = sql & String.Format("WHERE EmployeeID IN (SELECT employeeID from tblEmployeeRole WHERE RoleID={0})", roleID)
            ' The clause text comes from the base class and is appended straight after "FROM
            ' tblEmployee ". It must therefore be empty or begin with WHERE for the statement to
            ' be valid.
            Case Else   'Assume a custom (viewID > 0 check)
                wc = GetQueryWhereClause(queryID)
                sql = sql & wc
        End Select

        ' A custom sort needs both a column name and a direction. If either is missing, rows are
        ' ordered by EmployeeName ascending.
        If Not String.IsNullOrEmpty(sort) AndAlso Not sortorder = SortOrder.None Then
            Select Case sortorder
                Case SortOrder.Ascending : sql = String.Format("{0} Order By {1} ASC", sql, sort)
                Case SortOrder.Descending : sql = String.Format("{0} Order By {1} DESC", sql, sort)
            End Select
        Else
            sql = String.Format("{0} Order By EmployeeName", sql)
        End If
        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' queryID=0 all
    ''' </summary>
    Public Enum BuiltInQueries
        all = 0
        ''' <summary>
        ''' Built-in filters use zero and negative IDs, which keeps them apart from the IDs that
        ''' fall through to the custom-query branch of GetQueriedData.
        ''' </summary>
        ExpiredTraining = -1
        ExpiringTraining = -2
        InRole = -3

    End Enum

    ''' <summary>
    ''' The Original version is read so this also works for rows already marked Deleted, whose
    ''' current values can no longer be read.
    ''' </summary>
    Public Overrides Sub Delete(ByVal row As System.Data.DataRow)
        Dim employeeID As Integer = CInt(row("EmployeeID", DataRowVersion.Original))
        Delete(employeeID)
    End Sub

    ''' <summary>
    ''' Clears the employee's rows from the role, training history, training and training-event
    ''' tables before deleting the tblEmployee row itself. This order means no dependent row is left
    ''' pointing at a removed employee. All five statements go to DataHelper together as one list.
    ''' </summary>
    Public Overrides Sub Delete(ByVal employeeID As Integer)
        Dim deleteCmds As New List(Of String)
        deleteCmds.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblEmployeeRole", "EmployeeID", employeeID))
        deleteCmds.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblEmployeeTrainingHistory", "EmployeeID", employeeID))
        deleteCmds.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblEmployeeTraining", "EmployeeID", employeeID))
        deleteCmds.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblTrainingEventEmployee", "EmployeeID", employeeID))
        deleteCmds.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblEmployee", "EmployeeID", employeeID))
        Me.DataHelper.ExecuteNonQuery(deleteCmds)
    End Sub
#Region "Training History"

    Public Function GetTrainingHistory(ByVal employeeID As Integer) As DataSet
        ' Returns every stored history row for the employee, in no particular order.
        Dim sql As String = String.Format("SELECT * FROM tblEmployeeTrainingHistory WHERE EmployeeID = {0}", employeeID)
        Return Me.DataHelper.ExecuteDataset(sql)
    End Function

#End Region

#Region "Training"

    Public Function GetTraining(ByVal employeeID As Integer) As DataSet
        ' X joins the employee's training rows to their training names, skipping trainings flagged
        ' Deleted (a NULL flag counts as not deleted). Y finds, for each training, the earliest
        ' event date the employee is enrolled in. The LEFT JOIN keeps unscheduled trainings, with
        ' Date Scheduled left NULL. employeeID fills both {0} slots.
        Dim sql As String = String.Format("SELECT X.*, Y.DateScheduled as [Date Scheduled] FROM (SELECT T.TrainingName, ET.* FROM tblTraining AS T INNER JOIN tblEmployeeTraining AS ET ON T.TrainingID = ET.TrainingID WHERE ET.EmployeeID = {0} AND (T.Deleted = False OR T.Deleted IS NULL)) X LEFT JOIN (SELECT TE.TrainingID, MIN(TE.TrainingEventDate) AS DateScheduled FROM tblTrainingEvent AS TE INNER JOIN tblTrainingEventEmployee AS TEE ON TE.TrainingEventID = TEE.TrainingEventID WHERE TEE.EmployeeID = {0} GROUP BY TE.TrainingID) Y ON X.TrainingID = Y.TrainingID", employeeID)
        Return Me.DataHelper.ExecuteDataset(sql)
    End Function

    Public Function GetEmployeeTraining(ByVal employeeID As Integer, ByVal trainingID As Integer) As DataSet
        ' Delegates to a Training object built on this view's connection.
        Dim training As New Training(Me.ConnectionInfo)
        Return training.GetEmployeeTraining(employeeID, trainingID)
    End Function

#End Region

#Region "Roles"
    ''' <summary>
    ''' Returns the list of roles assigned to the employee
    ''' </summary>
    ''' <param name="employeeID"></param>
    Public Function GetRoles(ByVal employeeID As Integer) As DataSet
        Dim strSQL As String
        ' An employee with no rows in tblEmployeeRole gets an empty table, not an error.
        strSQL = String.Format("SELECT  RoleID, RoleName from tblRole WHERE RoleID IN (SELECT RoleID FROM tblEmployeeRole WHERE EmployeeID = {0}) ORDER BY RoleName", employeeID)

        Return Me.DataHelper.ExecuteDataset(strSQL)
    End Function

    Public Sub UpdateRoles(ByVal employeeID As Integer, ByVal rolesDS As DataSet)
        ' GetChanges returns only the changed rows, or Nothing when there are none, in which case
        ' nothing is sent. Modified rows are ignored; only added and deleted rows change role
        ' membership. This method does not call AcceptChanges on rolesDS.
        Dim tbl As DataTable = rolesDS.Tables(0).GetChanges
        If Not IsNothing(tbl) Then
            Dim role As New Role(Me.ConnectionInfo)
            For Each row As DataRow In tbl.Rows
                Dim msg As String = Nothing
                If row.RowState = DataRowState.Added Then
                    Dim roleID As Integer = CInt(row("RoleID"))
                    role.AddEmployeeToRole(roleID, employeeID)
                ElseIf row.RowState = DataRowState.Deleted Then
                    ' A deleted row only exposes its Original version, so the role ID must be read
                    ' from there.
                    Dim roleID As Integer = CInt(row("RoleID", DataRowVersion.Original))
                    role.DeleteEmployeeFromRole(roleID, employeeID)
                End If
            Next
        End If
    End Sub


#End Region

#Region "Add (Not Previously Taken) Training "
    Public Function GetTrainingNotTaken(ByVal employeeID As Integer) As DataSet
        ' Lists every training with no tblEmployeeTraining row for this employee. Unlike
        ' GetTraining, trainings flagged Deleted are not filtered out here.
        Dim sql As String = String.Format("SELECT t.TrainingId, t.TrainingName, t.ExpiresInDays from tblTraining t WHERE trainingID NOT IN (SELECT TrainingID from tblEmployeeTraining WHERE EmployeeID = {0}) Order By TrainingName", employeeID)
        Dim ds As DataSet = Me.DataHelper.ExecuteDataset(sql)
        Return ds
    End Function

    Public Sub UpdateTraining(ByVal employeeID As Integer, ByVal trainingID As Integer, ByVal dateQualified As Date, ByVal expirationDate As Date, ByVal comments As String)
        ' Works as an upsert: the UPDATE runs first, an INSERT follows only if no row was
        ' affected, and history is recorded last. Only the date parts are stored, so any time of
        ' day is dropped.
        Dim sql As String = String.Format("UPDATE tblEmployeeTraining SET DateQualified=?, ExpirationDate=?, EmployeeTrainingNotes=? WHERE EmployeeID={0} AND TrainingID={1}", employeeID, trainingID)

        Dim plist As New List(Of OleDbParameter)
        plist.Add(DataHelper.GetParameter("DateQualified", dateQualified.Date))
        Dim p1 As OleDbParameter = DataHelper.GetParameter("ExpirationDate", expirationDate.Date)
        ' When dateQualified is the default Date, ExpirationDate is sent as NULL. DateQualified is
        ' still sent as the default date.
        If dateQualified = Nothing Then p1.Value = Convert.DBNull
        plist.Add(p1)
        plist.Add(DataHelper.GetParameter("EmployeeTrainingNotes", comments, True))
        Dim i As Integer = Me.DataHelper.ExecuteNonQuery(sql, plist.ToArray)

        ' Zero affected rows means the employee had no record for this training. The same
        ' parameter array can be reused because the INSERT's three placeholders appear in the same
        ' order as the UPDATE's.
        If 0 = i Then
            sql = String.Format("INSERT INTO tblEmployeeTraining (EmployeeID, TrainingID, DateQualified, ExpirationDate, EmployeeTrainingNotes) VALUES ({0},{1},?,?,?)", employeeID, trainingID)
            Me.DataHelper.ExecuteNonQuery(sql, plist.ToArray)
        End If

        ' Runs after either path so the history copy reads the row just written.
        ' AddTrainingHistory skips the copy when dateQualified is the default Date.
        AddTrainingHistory(employeeID, trainingID, dateQualified.Date, expirationDate.Date, comments)
    End Sub

    Public Sub AddTraining(ByVal employeeID As Integer, ByVal trainingID As Integer, ByVal dateQualified As Date, ByVal expirationDate As Date, ByVal trainingNotes As String)
        ' Inserts without checking for an existing EmployeeID/TrainingID row; UpdateTraining is
        ' the method that handles an existing one.
        Dim sql As String = String.Format("INSERT INTO tblEmployeeTraining (EmployeeID, TrainingID, DateQualified, ExpirationDate, EmployeeTrainingNotes ) VALUES ({0},{1},?,?,?)", employeeID, trainingID)

        Dim plist As New List(Of OleDbParameter)
        plist.Add(DataHelper.GetParameter("DateQualified", dateQualified.Date))
        plist.Add(DataHelper.GetParameter("ExpirationDate", expirationDate.Date))
        plist.Add(DataHelper.GetParameter("EmployeeTrainingNotes", trainingNotes, True))

        Me.DataHelper.ExecuteInsertQuery(sql, plist.ToArray)

        AddTrainingHistory(employeeID, trainingID, dateQualified.Date, expirationDate.Date, trainingNotes)
    End Sub

    ''' <summary>
    ''' Use when entering a Training name that does not yet exist
    ''' </summary>
    ''' <param name="employeeID"></param>
    ''' <param name="trainingName">Name of the training not yet in tblTraining</param>
    ''' <param name="dateQualified">Employee trainingstarted on</param>
    ''' <param name="expirationDate">Date Employee's training expires on </param>
    ''' <param name="trainingNotes">Training notes for employee training</param>
    ''' <remarks>Note: This will not work if a training with that name already exists...</remarks>
    Public Sub AddTraining(ByVal employeeID As Integer, ByVal trainingName As String, ByVal dateQualified As Date, ByVal expirationDate As Date, ByVal trainingNotes As String)
        ' days is the whole number of days from qualification to expiry, clamped at 0. An expiry
        ' 365 days after qualifying gives 365, and an expiry before qualifying gives 0. If either
        ' date is the default Date, days stays 0.
        Dim days As Integer
        If Not dateQualified = Nothing Then
            If Not expirationDate = Nothing Then
                days = Math.Max(0, (expirationDate - dateQualified).Days)
            End If
        End If

        Dim t As New Training(Me.ConnectionInfo)
        Dim trainingID As Integer = t.InsertTrainingRecord(trainingName, trainingNotes, days)
        ' A non-positive ID means no training record was created, so no employee training is
        ' added.
        If trainingID > 0 Then
            AddTraining(employeeID, trainingID, dateQualified, expirationDate, trainingNotes)
        End If
    End Sub
#End Region


#Region "Private routines to update hsitory"
    ''' <summary>
    ''' Counts history rows for this employee and training whose DateQualified equals the given
    ''' date. If the query throws, historyCount is set to 1, so a failed check counts as existing
    ''' history and AddTrainingHistory skips its insert.
    ''' </summary>
    Private Function HaveHistory(ByVal employeeID As Integer, ByVal trainingID As Integer, ByVal dateQualified As Date) As Boolean
        Dim historyCount As Integer
        Dim sql As String

        sql = String.Format("SELECT count(0) as RecordCount FROM tblEmployeeTrainingHistory WHERE employeeID={0} AND trainingID={1} AND dateQualified=?", employeeID, trainingID)
        Dim plist As New List(Of OleDbParameter)
        plist.Add(DataHelper.GetParameter("DateQualified", dateQualified))
        plist.Add(DataHelper.GetParameter("DateQualifiedUpper", dateQualified.AddDays(1)))
        Try
            Dim o = Me.DataHelper.ExecuteScalar(sql, plist.ToArray)
            If Not IsNothing(o) Then historyCount = CInt(o)
        Catch ex As Exception
            historyCount = 1
        End Try

        Return historyCount > 0
    End Function

    ''' <summary>
    ''' Copies the current tblEmployeeTraining row, with its TrainingName from tblTraining, into
    ''' tblEmployeeTrainingHistory using INSERT…SELECT. It therefore only works after the training
    ''' row has been written, which is why both callers invoke it last.
    ''' </summary>
    Private Sub AddTrainingHistory(ByVal employeeID As Integer, ByVal trainingID As Integer, ByVal dateQualified As Date, ByVal expirationDate As Date, ByVal comments As String)
        'Do not add if have no valid DateQualified
        If dateQualified.Date = Nothing Then Exit Sub

        Dim joinFields As String
        Dim selectFields As String
        Dim sql As String
        selectFields = "EmployeeID, TrainingID, TrainingName, ExpirationDate, DateQualified, EmployeeTrainingNotes"
        ' TrainingID exists in both joined tables, so it is qualified in the SELECT list only. For
        ' example, "EmployeeID, TrainingID, ..." becomes "EmployeeID, ET.TrainingID, ...", while
        ' the insert column list keeps the bare names.
        joinFields = selectFields.Replace("TrainingID", "ET.TrainingID")
        sql = String.Format("INSERT INTO tblEmployeeTrainingHistory ({3}) SELECT {2} from tblEmployeeTraining ET INNER JOIN tblTraining T on ET.TrainingID = T.TrainingID WHERE EmployeeID={0} AND ET.TrainingID={1}", employeeID, trainingID, joinFields, selectFields)

        'Check that an adjecent record does not exist
        If Not HaveHistory(employeeID, trainingID, dateQualified) Then
            Me.DataHelper.ExecuteNonQuery(sql)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Delete an employeetraining record
    ''' </summary>
    ''' <param name="trainingHistoryID"></param>
    ''' <returns>Returns true if training record has been deleted</returns>
    Public Function DeleteTrainingHistory(ByVal trainingHistoryID As Integer) As Boolean
        Dim count As Integer
        Dim sql As String = String.Format("DELETE FROM tblEmployeeTrainingHistory where EmployeeTrainingHistoryID={0}", trainingHistoryID)

        count = Me.DataHelper.ExecuteNonQuery(sql)

        ' Returns False when no row has that ID, because nothing was deleted.
        Return 0 < count
    End Function
    Public Function DeleteEmployeeTraining(ByVal employeeID As Integer, ByVal trainingID As Integer) As Boolean
        Dim t As New Training(Me.ConnectionInfo)
        ' Delegates to Training on the same connection and returns its result unchanged.
        Return t.DeleteEmployeeTraining(employeeID, trainingID)
    End Function

    Public Function IsTrainingRequired(ByVal employeeID As Integer, ByVal trainingID As Integer) As Boolean
        Dim t As New Training(Me.ConnectionInfo)
        ' Delegates to Training on the same connection and returns its result unchanged.
        Return t.IsTrainingRequired(employeeID, trainingID)
    End Function

    ''' <summary>
    ''' Looks up an employee by exact name through a parameter. It returns 0 when nothing is found
    ''' or the value is DBNull, so callers must treat 0 as "no employee".
    ''' </summary>
    Public Function GetEmployeeID(ByVal employeeName As String) As Integer
        Dim search As Object
        Dim empID As Integer 'Default value zero...
        Dim sql As String = "SELECT EmployeeId FROM tblEmployee WHERE EmployeeName = ?"
        Dim pList As New List(Of OleDbParameter)
        pList.Add(DataHelper.GetParameter("EmployeeName", employeeName, False))

        search = Me.DataHelper.ExecuteScalar(sql, pList.ToArray())
        If Not IsNothing(search) AndAlso Not DBNull.Value.Equals(search) Then
            empID = CInt(search)
        End If

        Return empID
    End Function

End Class
