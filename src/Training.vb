Public Class Training
    Inherits ViewDataBase

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="connectionInfo"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal connectionInfo As ConnectionInfo)
        ' Rows come from tblTraining keyed on trainingID, and TrainingName is the display field
        ' passed to the base view.
        MyBase.New(connectionInfo, ViewTypes.Training, "Training", "tblTraining", "trainingID", "TrainingName")
    End Sub

    ''' <summary>
    ''' Builds the sql for the Where clause based on passed the query type
    ''' </summary>
    ''' <param name="queryID">Predefined query id or the table field id for a user defined query</param>
    ''' <returns>Queried data</returns>
    ''' <remarks></remarks>
    Public Overloads Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String) As DataSet
        ' With an empty sort and SortOrder.None, the full overload falls back to ordering by
        ' TrainingName.
        Return GetQueriedData(queryID, params, String.Empty, SortOrder.None)
    End Function

    ''' <summary>
    ''' Builds the sql for the Where clause based on passed the query type
    ''' </summary>
    ''' <param name="queryID">Predefined query id or the table field id for a user defined query</param>
    ''' <returns>Queried data</returns>
    ''' <remarks></remarks>
    Public Overloads Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String, ByVal sort As String, ByVal sortorder As SortOrder) As DataSet
        ' If params is missing or not numeric, roleid stays 0 and the ForRole filter looks for
        ' RoleID=0.
        Dim roleid As Integer
        ' If params is missing or not numeric, days stays 0, so WithExpiringCertifications then
        ' matches the same rows as WithExpiredCertifications.
        Dim days As Integer
        Dim sql As String = "SELECT * from tblTraining "

        ' Built-in query ids are zero or negative (see BuiltInQueries). Any other id is turned
        ' into a WHERE clause by GetQueryWhereClause.
        Select Case queryID
            Case 0 ' all Training
            Case BuiltInQueries.NotInAnyRoles
                sql &= "WHERE TrainingID NOT IN (SELECT DISTINCT TrainingID FROM tblRoleTraining)"
            Case BuiltInQueries.RequiredByRoles
                sql &= "WHERE TrainingID IN (SELECT DISTINCT TrainingID FROM tblRoleTraining)"
            Case BuiltInQueries.WithExpiredCertifications
                ' A course matches if at least one employee record for it has an ExpirationDate
                ' before now. Records with a null ExpirationDate never match.
                sql &= "WHERE TrainingID IN (SELECT t.TrainingID FROM tblTraining t INNER JOIN tblEmployeeTraining et ON t.trainingID = et.trainingID WHERE et.ExpirationDate < Now())"
            Case BuiltInQueries.ForRole
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    roleid = CInt(params)
                End If
                sql &= String.Format("WHERE TrainingID IN (SELECT DISTINCT TrainingID FROM tblRoleTraining WHERE RoleID={0})", roleid)
            Case BuiltInQueries.WithExpiringCertifications
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    days = CInt(params)
                End If
                ' The number is added to Now() as days. For example, params "30" keeps courses
                ' with any certification expiring before 30 days from now, including ones already
                ' expired.
                sql &= String.Format("WHERE TrainingID IN (SELECT t.TrainingID FROM tblTraining t INNER JOIN tblEmployeeTraining et ON t.trainingID = et.trainingID WHERE et.ExpirationDate < (Now()+{0}))", days)
            Case Else
                sql &= GetQueryWhereClause(queryID)
        End Select

        ' sort is written into ORDER BY as given, so it must name a column of the result. Without
        ' both a sort column and a direction, rows are ordered by TrainingName.
        If (Not String.IsNullOrEmpty(sort) AndAlso sortorder <> Windows.Forms.SortOrder.None) Then
            Select Case sortorder
                Case Windows.Forms.SortOrder.Ascending
                    sql = String.Format("{0} Order By {1} ASC", sql, sort)
                Case Windows.Forms.SortOrder.Descending
                    sql = String.Format("{0} Order By {1} DESC", sql, sort)
            End Select
        Else
            sql = String.Format("{0} Order By TrainingName", sql)
        End If

        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' Returns the number of days the certification for the training expires in.
    ''' </summary>
    ''' <param name="trainingID">ID of the training record</param>
    ''' <returns>days training expires in</returns>
    ''' <remarks></remarks>
    Public Function GetTrainingExpirationDays(ByVal trainingID As Integer) As Integer
        ' Stays 0 if the row is missing or the query fails.
        Dim result As Integer
        Try
            Dim sql As String = String.Format("SELECT ExpiresInDays from tblTraining WHERE TrainingID={0}", trainingID)

            Dim expireInDays = DataHelper.ExecuteScalar(sql)
            ' A null ExpiresInDays makes CInt throw. The empty Catch turns that, and any query
            ' error, into a result of 0.
            If Not IsNothing(expireInDays) Then
                result = CInt(expireInDays)
            End If
        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns the name of a training record based on its ID.
    ''' </summary>
    ''' <param name="trainingID">The integer ID of the training record.</param>
    ''' <returns>The name of the training record</returns>
    ''' <remarks></remarks>
    Public Function GetTrainingName(ByVal trainingID As Integer) As String
        ' Stays empty if the row is missing, TrainingName is null, or the query fails.
        Dim result As String = String.Empty
        Try
            Dim sql As String = String.Format("SELECT TrainingName from tblTraining WHERE TrainingID={0}", trainingID)

            Dim trainingName = DataHelper.ExecuteScalar(sql)
            If Not IsNothing(trainingName) Then
                result = CStr(trainingName)
            End If
        Catch ex As Exception

        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns a dataset of employees who have qualified for the training record.
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function GetEmployees(ByVal trainingID As Integer) As DataSet
        Dim sql As String
        ' X holds one row per non-deleted employee with this training. Y holds the earliest event
        ' date for this training that each employee attends. The LEFT JOIN leaves [Date Scheduled]
        ' null for anyone not signed up for an event.
        sql = String.Format("SELECT X.*, Y.DateScheduled as [Date Scheduled] " & _
                            "FROM (SELECT ET.TrainingID, ET.EmployeeID as EmployeeID, EmployeeName, ExpirationDate, DateQualified, EmployeeTrainingNotes FROM tblEmployeeTraining AS ET INNER JOIN tblEmployee AS E ON ET.EmployeeID = E.EmployeeID WHERE ET.TrainingID = {0} AND (E.Deleted = False OR E.Deleted IS NULL)) X " & _
                            "LEFT JOIN (" & _
                                "SELECT TEE.EmployeeID, MIN(TE.TrainingEventDate) AS DateScheduled FROM tblTrainingEvent AS TE " & _
                                    "INNER JOIN tblTrainingEventEmployee AS TEE ON TE.TrainingEventID = TEE.TrainingEventID " & _
                                "WHERE TE.TrainingID = {0} GROUP BY TEE.EmployeeID" & _
                            ") Y ON X.EmployeeID = Y.EmployeeID", trainingID)

        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' Returns the roles that have the training in their training requirements.
    ''' </summary>
    ''' <param name="trainingID"></param>
    ''' <returns>Dataset of roles that use the training</returns>
    ''' <remarks></remarks>
    Public Function GetRoles(ByVal trainingID As Integer) As DataSet
        Dim sql As String
        sql = String.Format("SELECT  RoleID, RoleName " & _
                            " from tblRole WHERE  RoleID IN (SELECT RoleID FROM tblRoleTraining WHERE TrainingID = {0}) ORDER BY RoleName", trainingID)

        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' Updates the training record to require the roles specified in the roleDS
    ''' </summary>
    ''' <param name="trainingID"></param>
    ''' <param name="rolesDS"></param>
    ''' <remarks></remarks>
    Public Sub UpdateRoles(ByVal trainingID As Integer, ByVal rolesDS As DataSet)
        ' GetChanges returns Nothing when nothing changed, and otherwise only the added, modified
        ' and deleted rows. Modified rows are ignored by the loop.
        Dim changesDT As DataTable = rolesDS.Tables(0).GetChanges
        If Not IsNothing(changesDT) Then
            For Each row As DataRow In changesDT.Rows
                If row.RowState = DataRowState.Added Then
                    Dim roleID As Integer = CInt(row("RoleID", DataRowVersion.Current))

                    ' make the addition
                    Dim newRole As New Role(ConnectionInfo)
                    newRole.AddTrainingToRole(roleID, trainingID)

                ElseIf row.RowState = DataRowState.Deleted Then
                    Dim sql, formatString As String
                    formatString = "DELETE FROM tblRoleTraining WHERE TrainingID={0} AND RoleID={1}"
                    sql = String.Format(formatString, trainingID, row("RoleID", DataRowVersion.Original))
                    If Not String.IsNullOrEmpty(sql) Then
                        DataHelper.ExecuteNonQuery(sql)
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns a dataset of employees who have not qualified for the training record.
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function GetEmployeesWithoutTraining(ByVal trainingID As Integer) As DataSet
        ' The TrainingID filter sits inside the subquery, not the outer WHERE. Because of that, an
        ' employee holding other trainings still comes through unmatched. Only unmatched employees
        ' survive, so ExpirationDate, DateQualified and EmployeeTrainingNotes are always null in
        ' this result.
        Dim sql As String = String.Format("Select tblEmployee.EmployeeID, EmployeeName,ExpirationDate, DateQualified, EmployeeTrainingNotes " & _
                                              "From tblEmployee left join (Select * From tblEmployeeTraining Where TrainingID = {0}) ET on tblEmployee.EmployeeID = ET.EmployeeID " & _
                                              "Where ET.TrainingID is null Order by EmployeeName", trainingID)

        Dim dsEmployees As DataSet = DataHelper.ExecuteDataset(sql)

        Return dsEmployees
    End Function

    ''' <summary>
    ''' Inserts a new training record
    ''' </summary>
    ''' <param name="trainingName"></param>
    ''' <param name="trainingNotes"></param>
    ''' <param name="expiresInDays"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertTrainingRecord(ByVal trainingName As String, ByVal trainingNotes As String, ByVal expiresInDays As Integer) As Integer
        ' OleDb binds ? placeholders by position, not by name. The params must be added in the
        ' same order as the column list.
        Dim sql As String = "INSERT INTO tblTraining (TrainingName,TrainingNotes,ExpiresInDays) Values (?,?,?)"
        Dim params As New List(Of OleDb.OleDbParameter)
        params.Add(DataHelper.GetParameter("TrainingName", trainingName, False))
        params.Add(DataHelper.GetParameter("TrainingNotes", trainingNotes, True))
        params.Add(DataHelper.GetParameter("ExpiresInDays", expiresInDays))
        Return DataHelper.ExecuteInsertQuery(sql, params.ToArray)
    End Function

    ''' <summary>
    ''' Checks if specified training is required for the specified employee
    ''' </summary>
    ''' <param name="employeeID"></param>
    ''' <param name="trainingID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsTrainingRequired(ByVal employeeID As Integer, ByVal trainingID As Integer) As Boolean

        ' The placeholders are swapped: {1} takes employeeID and {0} takes trainingID. The count
        ' is the number of the employee's roles that link this course, so any value above 0 means
        ' it is required.
        Dim sql As String = String.Format("Select count(0) as NumberOfTimeIHaveThisTraining " & _
                                              "From tblEmployeeRole inner join tblRoleTraining on tblEmployeerole.RoleID = tblRoleTraining.RoleID " & _
                                              "where tblemployeeRole.EmployeeID={1} and tblRoleTraining.TrainingID={0}", trainingID, employeeID)
        Dim result = DataHelper.ExecuteScalar(sql)
        If Not IsNothing(result) Then
            Dim times As Integer = CInt(result)
            If times > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Deletes the specified employeeTraining record. Does not delete the record if it is
    ''' required by the employee's role.
    ''' </summary>
    ''' <param name="employeeID"></param>
    ''' <param name="trainingID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteEmployeeTraining(ByVal employeeID As Integer, ByVal trainingID As Integer) As Boolean
        ' If the course is required by one of the employee's roles, nothing is deleted and the
        ' function returns the default False. It also returns False when no matching record
        ' existed.
        If Not IsTrainingRequired(employeeID, trainingID) Then
            Dim sql As String = String.Format("DELETE FROM tblEmployeeTraining WHERE EmployeeID={0} AND TrainingID={1}", employeeID, trainingID)
            Return (DataHelper.ExecuteNonQuery(sql) > 0)
        End If
    End Function

    ''' <summary>
    ''' Returns the employee training record for the specified employee and training.
    ''' </summary>
    ''' <param name="employeeID"></param>
    ''' <param name="trainingID"></param>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function GetEmployeeTraining(ByVal employeeID As Integer, ByVal trainingID As Integer) As DataSet
        Dim sql As String = String.Format("SELECT * from tblEmployeeTraining WHERE employeeID={0} AND TrainingID={1}", employeeID, trainingID)
        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' Deletes the specified training and removes associations from employee, roles, 
    ''' training events.
    ''' </summary>
    ''' <param name="row"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Delete(ByVal row As DataRow)
        ' The Original version is read so this still works when the row is already marked Deleted.
        Dim trainingID As Integer = CInt(row("TrainingID", DataRowVersion.Original))
        Me.Delete(trainingID)
    End Sub

    ''' <summary>
    ''' Deletes the specified training and removes associations from employee, roles, 
    ''' training events.
    ''' </summary>
    ''' <param name="trainingID"></param>
    ''' <remarks></remarks>
    Public Overrides Sub Delete(ByVal trainingID As Integer)
        ' Dependent rows are deleted first (event employees, events, employee records, then role
        ' links) and the tblTraining row last.
        Dim _ParentTable As String = "tblTrainingEvent"
        Dim _ChildTable As String = "tblEmployeeTraining"
        Dim _IDField As String = "TrainingID"

        Dim sqllist As New List(Of String)

        ' remove the employees of those training events
        sqllist.Add(String.Format("DELETE FROM tblTrainingEventEmployee WHERE TrainingEventID IN (SELECT TrainingEventID FROM {0} WHERE {1}={2})", _ParentTable, _IDField, trainingID))

        ' remove the training events for the training
        sqllist.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", _ParentTable, _IDField, trainingID))

        ' remove the training record from employees who may have it
        sqllist.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", _ChildTable, _IDField, trainingID))

        ' remove the training from roles that require it
        sqllist.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblRoleTraining", _IDField, trainingID))

        ' remove the training record from tblTraining
        sqllist.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblTraining", _IDField, trainingID))

        DataHelper.ExecuteNonQuery(sqllist)
    End Sub

    ''' <summary>
    ''' Gets the trainingID for a given trainingName NOT case sensitive
    ''' </summary>
    ''' <param name="trainingName">String trainingName</param>
    ''' <returns>0 if the training was not found or integer if found</returns>
    ''' <remarks></remarks>
    Public Function GetTrainingID(ByVal trainingName As String) As Integer
        ' Bound as a parameter, so the name is never written into the SQL text.
        Dim sql As String = "SELECT TrainingId FROM tblTraining WHERE TrainingName = ?"
        Dim params As New List(Of OleDb.OleDbParameter)
        params.Add(DataHelper.GetParameter("TrainingName", trainingName, False))
        Dim result As Object = DataHelper.ExecuteScalar(sql, params.ToArray)
        ' Returns 0 both when no row matches and when the column value is null.
        If Not IsNothing(result) AndAlso Not Convert.IsDBNull(result) Then
            Return CInt(result)
        Else
            'not found return 0
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Values are zero or negative, and GetQueriedData reads them as built-in queries.
    ''' </summary>
    Enum BuiltInQueries
        all = 0
        RequiredByRoles = -1
        NotInAnyRoles = -2
        WithExpiredCertifications = -3
        WithExpiringCertifications = -4
        ForRole = -5
    End Enum
End Class
