''' <summary>
''' Serves a ViewDataBase view over tblRole. GetQueriedData maps negative query IDs to built-in
''' training filters and other IDs to saved custom queries, then adds an ORDER BY. The link methods
''' keep tblEmployeeRole and tblRoleTraining in step with employee trainings. Adding a link inserts
''' the link row first, then gives each affected employee the role's missing trainings through
''' Employee.AddTraining. Removing a link deletes only that link row.
''' </summary>
Public Class Role
    Inherits ViewDataBase
    Public Sub New(ByVal connectionInfo As ConnectionInfo)
        MyBase.New(connectionInfo, ViewTypes.Role, "Role", "tblRole", "roleID", "RoleName")

    End Sub

    ''' <summary>
    ''' The values match the Case labels in GetQueriedData; all is 0 and means no filter.
    ''' </summary>
    Public Enum BuiltInQueries
        all
        ExpiredTraining = -1
        ExpiringTraining = -2
        WithTraining = -3
    End Enum

    Public Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String) As DataSet
        ' Passes an empty sort, so results come back ordered by RoleName.
        Return GetQueriedData(queryID, params, String.Empty, SortOrder.None)
    End Function

    Public Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String, ByVal sort As String, ByVal sortorder As System.Windows.Forms.SortOrder) As DataSet
        Dim sql As String = "SELECT * from tblRole "
        Dim withinDays As Integer
        Dim trainingID As Integer

        ' Any ID not listed, including other negative ones, goes to Case Else and is treated as a
        ' custom query ID.
        Select Case queryID
            Case 0
            Case -1
                'expired training
                sql = sql & "WHERE RoleID IN (SELECT RoleID FROM tblRoleTraining rt INNER JOIN tblEmployeeTraining et ON rt.trainingID = et.trainingID WHERE et.ExpirationDate < Now())"
            Case -2
                'expiring training
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    withinDays = CInt(params)
                End If

                ' params is a day count. With "30" the filter is ExpirationDate < (Now()+30),
                ' which also includes trainings that have already expired. Missing or non-numeric
                ' params leave 0, which gives the same rows as ExpiredTraining.
                sql = sql & String.Format("WHERE RoleID IN (SELECT RoleID FROM tblRoleTraining rt INNER JOIN tblEmployeeTraining et ON rt.trainingID = et.trainingID WHERE et.ExpirationDate < (Now()+{0}))", withinDays)
            Case -3
                'roles with selected training
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    trainingID = CInt(params)
                End If

                ' Missing or non-numeric params leave trainingID at 0.
                sql = sql & String.Format("WHERE RoleID IN (SELECT RoleID from tblRoleTraining WHERE TrainingID={0})", trainingID)
            Case Else
                'Is it a custom query
                sql = sql & GetQueryWhereClause(queryID)
        End Select

        'Sort order
        If Not String.IsNullOrEmpty(sort) AndAlso sortorder <> SortOrder.None Then
            ' The sort text goes into the SQL exactly as given, so it must name a column the query
            ' returns.
            Select Case sortorder
                Case SortOrder.Ascending
                    sql = String.Format("{0} Order By {1} ASC", sql, sort)
                Case SortOrder.Descending
                    sql = String.Format("{0} Order By {1} DESC", sql, sort)
            End Select
        Else
            ' Used when sort is empty or the order is None.
            sql = String.Format("{0} Order By RoleName", sql)
        End If
        Return DataHelper.ExecuteDataset(sql)

    End Function

    ''' <summary>
    ''' Returns only employees linked to the role through tblEmployeeRole, as ID and name, sorted by
    ''' name.
    ''' </summary>
    Public Function GetEmployees(ByVal roleID As Integer) As DataSet
        Dim sql As String = String.Format( _
            "SELECT  EmployeeID, EmployeeName  from tblEmployee WHERE EmployeeID IN (SELECT EmployeeID FROM tblEmployeeRole WHERE RoleID = {0}) ORDER BY EmployeeName", roleID)

        Return DataHelper.ExecuteDataset(sql)

    End Function
    ''' <summary>
    ''' Applies the edits made to employeeDS's first table. GetChanges is Nothing when nothing
    ''' changed. Added rows link the employee and deleted rows unlink it; modified rows and rows
    ''' without an EmployeeID are skipped.
    ''' </summary>
    Public Sub UpdateEmployees(ByVal roleID As Integer, ByVal employeeDS As DataSet)
        Dim dt As DataTable = employeeDS.Tables(0).GetChanges

        If Not IsNothing(dt) Then
            For Each row As DataRow In dt.Rows
                Dim employeeID As Integer
                If row.RowState = DataRowState.Added Then
                    If Not Convert.IsDBNull(row("EmployeeID")) Then
                        employeeID = CType(row("EmployeeID", DataRowVersion.Current), Integer)
                        AddEmployeeToRole(roleID, employeeID)
                    End If
                ElseIf row.RowState = DataRowState.Deleted Then
                    ' Deleted rows expose only their Original values; reading the Current version
                    ' would throw.
                    If Not Convert.IsDBNull(row("EmployeeID", DataRowVersion.Original)) Then
                        employeeID = CType(row("EmployeeID", DataRowVersion.Original), Integer)
                        DeleteEmployeeFromRole(roleID, employeeID)
                    End If

                End If
            Next
        End If

    End Sub

    Public Sub AddEmployeeToRole(ByVal roleID As Integer, ByVal employeeID As Integer)

        'Adding a new row in the tblEmployeeRole table triggers an Insert event where people are assigned the correct trainings
        Dim sql As String = String.Format( _
              "INSERT INTO tblEmployeeRole (roleID, EmployeeID)  VALUES ({0},{1})", roleID, employeeID)

        DataHelper.ExecuteNonQuery(sql)

        'Add all of the trainings for the role to the employee
        'Inserting into the tblemployeeTraining table triggers an Insert event that syncs the object models
        sql = String.Format( _
            "Select RT.TrainingID From tblRoleTraining RT left join tblemployeeTraining ET on (RT.TrainingID=ET.TrainingID and {1}=ET.EmployeeID) Where RT.RoleID = {0} and ET.TrainingID is null", roleID, employeeID)
        ' For example, if the role has trainings 1, 2 and 3 and the employee already has 2, this
        ' returns 1 and 3. Each is then added with MinValue dates and an empty string. The select
        ' does not read tblEmployeeRole, so it works the same before or after the insert above.
        Dim ds As DataSet = DataHelper.ExecuteDataset(sql)
        Dim employee As New Employee(Me.ConnectionInfo)
        If Not IsNothing(ds) AndAlso ds.Tables.Count > 0 Then
            Dim dt As DataTable = ds.Tables(0)
            For Each row As DataRow In dt.Rows
                Dim trainingID As Integer = CType(row(0), Integer)
                'Add the training to the employee
                employee.AddTraining(employeeID, trainingID, DateTime.MinValue, DateTime.MinValue, String.Empty)
            Next
        End If

    End Sub
    ''' <summary>
    ''' Removes only the link row; trainings the employee got through this role stay in
    ''' tblEmployeeTraining.
    ''' </summary>
    Public Sub DeleteEmployeeFromRole(ByVal roleID As Integer, ByVal EmployeeID As Integer)
        Dim sql As String = String.Format("DELETE FROM tblEmployeeRole WHERE roleID={0} AND EmployeeID={1}", roleID, EmployeeID)
        DataHelper.ExecuteNonQuery(sql)

    End Sub

    Public Function GetTrainings(ByVal roleID As Integer) As DataSet
        Dim sql As String = String.Format("SELECT TrainingID, TrainingName from tblTraining WHERE TrainingID IN (SELECT TrainingID FROM tblRoleTraining WHERE RoleID = {0})", roleID)
        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' Follows the same pattern as UpdateEmployees for trainingDS's first table. Added rows link a
    ''' training, deleted rows read the Original TrainingID and unlink it, and other row states are
    ''' ignored.
    ''' </summary>
    Public Sub UpdateTrainings(ByVal roleID As Integer, ByVal trainingDS As DataSet)
        Dim dt As DataTable = trainingDS.Tables(0).GetChanges
        If Not IsNothing(dt) Then
            For Each row As DataRow In dt.Rows
                Dim sql As String = Nothing

                If row.RowState = DataRowState.Added Then
                    Dim trainingID As Integer = CInt(row("TrainingID"))
                    AddTrainingToRole(roleID, trainingID)
                ElseIf row.RowState = DataRowState.Deleted Then
                    Dim trainingID As Integer = CInt(row("TrainingID", DataRowVersion.Original))
                    DeleteTrainingFromRole(roleID, trainingID)
                End If
            Next
        End If

    End Sub

    Public Sub AddTrainingToRole(ByVal roleID As Integer, ByVal trainingID As Integer)

        'Adding a new row in the tblroleTraining table triggers an Insert event where trainings are assigned to all of the correct people who have the role.
        Dim sql As String = String.Format("INSERT INTO tblRoleTraining (roleID, TrainingID)  VALUES ({0},{1})", roleID, trainingID)
        DataHelper.ExecuteNonQuery(sql)

        'Add the training to all employees in the role
        'Inserting into the tblemployeeTraining table triggers an Insert event that syncs the object models
        sql = String.Format( _
           "Select x.RoleID, x.TrainingID, x.EmployeeID as Employeeid from (SELECT RT.RoleID, RT.TrainingID, ER.EmployeeID FROM tblRoleTraining RT INNER JOIN tblEmployeeRole ER ON RT.RoleID = ER.RoleID) x left join tblEmployeeTraining ET on et.EmployeeId = x.EmployeeID and et.TrainingID = x.trainingId where x.roleid={0} and x.trainingid={1} and et.employeeid is null", roleID, trainingID)
        ' The inner query pairs every employee of every role with each of that role's trainings.
        ' The left join keeps only pairs with no tblEmployeeTraining row, filtered to this role
        ' and training. As a result, each employee in the role who lacks trainingID gets it once.
        Dim ds As DataSet = DataHelper.ExecuteDataset(sql)
        Dim employee As New Employee(Me.ConnectionInfo)
        If Not IsNothing(ds) AndAlso ds.Tables.Count > 0 Then
            Dim dt As DataTable = ds.Tables(0)
            For Each row As DataRow In dt.Rows
                Dim employeeID As Integer = CType(row("EmployeeID"), Integer)
                'Add the training to the employee
                employee.AddTraining(employeeID, trainingID, DateTime.MinValue, DateTime.MinValue, String.Empty)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes only the link; trainings employees already hold are kept.
    ''' </summary>
    Public Sub DeleteTrainingFromRole(ByVal roleID As Integer, ByVal trainingID As Integer)
        Dim sql As String = String.Format("DELETE FROM tblRoleTraining WHERE roleID={0} AND trainingID={1}", roleID, trainingID)
        DataHelper.ExecuteNonQuery(sql)

    End Sub

    Public Overrides Sub Delete(ByVal row As DataRow)
        ' Reads the Original version, so this also works on a row already marked Deleted.
        Dim roleID As Integer = CInt(row("RoleID", DataRowVersion.Original))
        Delete(roleID)
    End Sub

    Public Overrides Sub Delete(ByVal roleID As Integer)

        Dim sql As New List(Of String)
        'delete entries from child tables
        sql.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblEmployeeRole", "RoleID", roleID))
        sql.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblRoleTraining", "RoleID", roleID))
        'Finally, delete parent record
        sql.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", "tblRole", "RoleID", roleID))
        DataHelper.ExecuteNonQuery(sql)

    End Sub


End Class
