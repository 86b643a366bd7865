Public Class TrainingStatus
    Inherits ViewDataBase

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="connectionInfo"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal connectionInfo As ConnectionInfo)
        ' The key and display fields passed to the base view are tblTraining's trainingID and
        ' trainingName.
        MyBase.New(connectionInfo, ViewTypes.TrainingStatus, "Training Status", "tblTraining", "trainingID", _
                   "trainingName")
    End Sub

    ''' <summary>
    ''' In this view only show the following fields:
    ''' EmployeeName, TrainingName
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetViewFields() As System.Collections.Generic.Dictionary(Of String, FieldInfo)
        Dim viewFields As New Dictionary(Of String, FieldInfo)

        Dim allFields As Dictionary(Of String, FieldInfo) = GetAllFields()
        Dim info As FieldInfo

        For Each kvp As KeyValuePair(Of String, FieldInfo) In allFields
            info = kvp.Value
            ' The filter matches on ColumnName rather than on the dictionary key. Keys come from
            ' allFields, so Add never meets a duplicate.
            If info.ColumnName = "EmployeeName" Or _
                info.ColumnName = "TrainingName" Then
                viewFields.Add(kvp.Key, info)
            End If
        Next
        Return viewFields
    End Function

    ''' <summary>
    ''' Builds the sql for the Where clause based on passed the qureyID and params
    ''' </summary>
    ''' <param name="queryID">Predefined query id or the table field id for a user defined query</param>
    ''' <returns>Queried data</returns>
    ''' <remarks></remarks>
    Public Overloads Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String) As DataSet
        Return GetQueriedData(queryID, params, String.Empty, SortOrder.None)
    End Function

    ''' <summary>
    ''' Builds the sql for the Where clause based on passed the qureyID and params
    ''' </summary>
    ''' <param name="queryID">Predefined query id or the table field id for a user defined query</param>
    ''' <returns>Queried data</returns>
    ''' <remarks></remarks>
    Public Overloads Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String, ByVal sort As String, ByVal sortorder As SortOrder) As DataSet
        Dim Days As Integer

        'subselect all employee trainings but dont duplicate
        Dim sql As New System.Text.StringBuilder()

        ' The result has one row per employee training record; trainings flagged Deleted are left
        ' out. Y is grouped by both TrainingID and EmployeeID, so joining it adds no rows.
        ' DateScheduled is the earliest event of that training the employee attends, or null.
        sql.Append("SELECT e.EmployeeName, Z.* FROM " & _
                        "(SELECT X.*, Y.DateScheduled as [DateScheduled] FROM " & _
                            "(SELECT T.TrainingName, ET.DateQualified, ET.ExpirationDate, ET.EmployeeTrainingNotes, ET.TrainingID, ET.EmployeeID FROM tblTraining AS T " & _
                            "INNER JOIN tblEmployeeTraining AS ET ON T.TrainingID = ET.TrainingID " & _
                            "WHERE (T.Deleted = False OR T.Deleted IS NULL)" & _
                            ") X " & _
                        "LEFT JOIN " & _
                            "(SELECT TE.TrainingID, TEE.EmployeeID, MIN(TE.TrainingEventDate) AS DateScheduled FROM tblTrainingEvent AS TE " & _
                            "INNER JOIN tblTrainingEventEmployee AS TEE ON TE.TrainingEventID = TEE.TrainingEventID " & _
                            "GROUP BY TE.TrainingID, TEE.EmployeeID" & _
                            ") Y ON X.TrainingID = Y.TrainingID and X.EmployeeID = Y.EmployeeID" & _
                         ") Z " & _
                         "INNER JOIN tblEmployee e on Z.EmployeeID = e.EmployeeID")

        ' The WHERE is appended after the final join. ExpirationDate there refers to Z's column,
        ' and null dates never match.
        Select Case queryID
            Case 0 ' all Employees
            Case BuiltInQueries.WithExpiredCertifications
                sql.Append(" WHERE ExpirationDate < Now()")
            Case BuiltInQueries.WithExpiringCertifications
                ' If params is missing or not numeric, Days stays 0, and the expiring filter then
                ' equals the expired one.
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    Days = CInt(params)
                End If
                ' Days are added to Now(). For example, "60" keeps records expiring within 60
                ' days, plus those already expired.
                sql.AppendFormat(" WHERE ExpirationDate  < (Now()+{0})", Days)
            Case Else
                Dim whereClause = GetQueryWhereClause(queryID)
                sql.Append(whereClause)
        End Select

        If (Not String.IsNullOrEmpty(sort) AndAlso sortorder <> Windows.Forms.SortOrder.None) Then
            Select Case sortorder
                Case Windows.Forms.SortOrder.Ascending
                    sql.Append(String.Format(" Order By {0} ASC", sort))
                Case Windows.Forms.SortOrder.Descending
                    sql.Append(String.Format(" Order By {0} DESC", sort))
            End Select
        Else
            ' The default order groups each employee's records together, with the soonest
            ' expiration first.
            sql.Append(" Order By EmployeeName, ExpirationDate")
        End If

        Return DataHelper.ExecuteDataset(sql.ToString)
    End Function

    ''' <summary>
    ''' Values are zero or negative, and GetQueriedData reads them as built-in queries. Other ids go
    ''' to GetQueryWhereClause.
    ''' </summary>
    Enum BuiltInQueries
        all = 0
        WithExpiredCertifications = -1
        WithExpiringCertifications = -2
    End Enum

End Class
