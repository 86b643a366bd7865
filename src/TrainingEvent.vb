Imports System.Data.OleDb

Public Class TrainingEvent
    Inherits ViewDataBase

    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <param name="connectionInfo"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal connectionInfo As ConnectionInfo)
        ' Rows come from tblTrainingEvent keyed on TrainingEventID, and TrainingEventName is the
        ' display field passed to the base view.
        MyBase.New(connectionInfo, ViewTypes.TrainingEvent, "Training Event", "tblTrainingEvent", "TrainingEventID", "TrainingEventName")
    End Sub

    ''' <summary>
    ''' Builds the sql for the Where clause based on passed the query type
    ''' </summary>
    ''' <param name="queryID">Predefined query id or the table field id for a user defined query</param>
    ''' <returns>Queried data</returns>
    ''' <remarks></remarks>
    Public Overloads Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String) As DataSet
        Return GetQueriedData(queryID, params, String.Empty, SortOrder.None)
    End Function

    ''' <summary>
    ''' Builds the sql for the Where clause based on passed the query type
    ''' </summary>
    ''' <param name="queryID">Predefined query id or the table field id for a user defined query</param>
    ''' <returns>Queried data</returns>
    ''' <remarks></remarks>
    Public Overloads Overrides Function GetQueriedData(ByVal queryID As Integer, ByVal params As String, ByVal sort As String, ByVal sortorder As SortOrder) As DataSet
        ' If params is missing or not numeric, TrainingID stays 0 and forTraining filters on
        ' TrainingID = 0.
        Dim TrainingID As Integer
        ' If params is missing or not numeric, days stays 0. upcoming then matches nothing,
        ' because no date is both before and after now.
        Dim days As Integer
        ' The LEFT JOIN keeps events whose training row is gone, with TrainingName null.
        Dim sql As String = "SELECT te.*,t.TrainingName from tblTrainingEvent te LEFT JOIN tblTraining t on te.TrainingId=t.TrainingID "

        Select Case queryID
            Case 0 ' all Training Events
            Case BuiltInQueries.forTraining
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    TrainingID = CInt(params)
                End If
                sql &= String.Format("WHERE te.TrainingID = {0}", TrainingID)
            Case BuiltInQueries.future
                sql &= "WHERE TrainingEventDate > Now()"
            Case BuiltInQueries.upcoming
                If Not String.IsNullOrEmpty(params) AndAlso IsNumeric(params) Then
                    days = CInt(params)
                End If
                ' Strictly between now and now plus days. For example, params "7" keeps events in
                ' the coming week.
                sql &= String.Format("WHERE TrainingEventDate < (Now()+{0}) AND TrainingEventDate > Now()", days)
            Case Else
                sql &= GetQueryWhereClause(queryID)
        End Select

        ' sort must name a column of the result. Without both a sort column and a direction, rows
        ' are ordered by TrainingEventName.
        If (Not String.IsNullOrEmpty(sort) AndAlso sortorder <> Windows.Forms.SortOrder.None) Then
            Select Case sortorder
                Case Windows.Forms.SortOrder.Ascending
                    sql = String.Format("{0} Order By {1} ASC", sql, sort)
                Case Windows.Forms.SortOrder.Descending
                    sql = String.Format("{0} Order By {1} DESC", sql, sort)
            End Select
        Else
            sql = String.Format("{0} Order By TrainingEventName", sql)
        End If

        Return DataHelper.ExecuteDataset(sql)
    End Function

    Enum BuiltInQueries
        all = 0
        forTraining = -1
        future = -2
        upcoming = -3
    End Enum

    Public Overrides Function GetReportRecordSQL(id As Integer) As String
        ' The same select as GetQueriedData, so report records carry the same columns, including
        ' TrainingName.
        Return String.Format("SELECT te.*,t.TrainingName from tblTrainingEvent te LEFT JOIN tblTraining t on te.TrainingId=t.TrainingID WHERE te.TrainingEventID = {0}", id)
    End Function

    Public Overrides Function GetReportRecord(id As Integer) As DataSet
        Dim sql As String = GetReportRecordSQL(id)
        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' Returns a dataset of employees who will have expiring/expired 
    ''' certifications 
    ''' </summary>
    ''' <param name="trainingID"></param>
    ''' <param name="expirationDate"></param>
    ''' <param name="includeAllEmployees"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetExpiringEmployees(ByVal trainingID As Integer, ByVal expirationDate As Date, ByVal includeAllEmployees As Boolean) As DataSet
        Dim sql As String
        ' With includeAllEmployees set, expirationDate is not used. Every employee is returned,
        ' with ExpirationDate null for those without a record for this training.
        If includeAllEmployees Then
            sql = String.Format("SELECT e.EmployeeID, EmployeeName, ExpirationDate from tblEmployee e LEFT JOIN (SELECT * from  tblEmployeeTraining WHERE TrainingID = {0}) et on e.EmployeeID = et.EmployeeId ORDER BY EmployeeName", trainingID)
            Return DataHelper.ExecuteDataset(sql)
        Else
            Dim params() As OleDbParameter = New OleDbParameter() {DataHelper.GetParameter("ExpirationDate", expirationDate)}
            ' The INNER JOIN keeps only employees with a record for this training expiring before
            ' expirationDate. Records with a null ExpirationDate are left out.
            sql = String.Format("SELECT e.EmployeeID, EmployeeName, ExpirationDate from tblEmployee e INNER JOIN (SELECT * from  tblEmployeeTraining WHERE TrainingID = {0} AND ExpirationDate < ?) et on e.EmployeeID = et.EmployeeId ORDER BY EmployeeName", trainingID)
            Return DataHelper.ExecuteDataset(sql, params)
        End If
    End Function

    ''' <summary>
    ''' Returns a dataset of employees who are attending the event.
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function GetEmployees(ByVal TrainingEventID As Integer) As DataSet
        Dim sql As String
        sql = String.Format("SELECT  EmployeeID, EmployeeName " & _
                            " from tblEmployee WHERE EmployeeID IN (SELECT EmployeeID FROM tblTrainingEventEmployee WHERE TrainingEventID = {0}) ORDER BY EmployeeName", TrainingEventID)

        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' Updates the DB based on changes in the DataSet
    ''' </summary>
    ''' <param name="TrainingEventDS"></param>
    ''' <remarks></remarks>
    Public Sub UpdateEmployees(ByVal TrainingEventID As Integer, ByVal TrainingEventDS As DataSet)
        Dim insertFormatString As String = "INSERT INTO tblTrainingEventEmployee (TrainingEventID, EmployeeID) " & _
                                                                                                " VALUES ({0},{1})"
        Dim deleteFormatString As String = "DELETE FROM tblTrainingEventEmployee WHERE TrainingEventID={0} AND EmployeeID={1}"

        ' GetChanges returns Nothing when nothing changed. Modified rows leave sql as Nothing and
        ' are skipped below.
        Dim changesDT As DataTable = TrainingEventDS.Tables(0).GetChanges
        If Not IsNothing(changesDT) Then
            For Each row As DataRow In changesDT.Rows
                Dim sql As String = Nothing
                If row.RowState = DataRowState.Added Then
                    sql = String.Format(insertFormatString, TrainingEventID, row("EmployeeID", DataRowVersion.Current))
                ElseIf row.RowState = DataRowState.Deleted Then
                    ' A deleted row only exposes its Original version.
                    sql = String.Format(deleteFormatString, TrainingEventID, row("EmployeeID", DataRowVersion.Original))
                End If

                If Not String.IsNullOrEmpty(sql) Then
                    DataHelper.ExecuteNonQuery(sql)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Gets all events for the training that have NOT occurred.
    ''' </summary>
    ''' <param name="trainingID">ID of the training to get events for</param>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function GetTrainingEventsForTraining(ByVal trainingID As Integer) As DataSet
        ' "Not occurred" means TrainingEventActualDate is null. An event dated in the past but
        ' without an actual date is still returned.
        Dim sql As String = String.Format("SELECT TrainingEventID, TrainingID, TrainingEventName, TrainingEventNotes, TrainingEventLocation, TrainingEventDate from tblTrainingEvent WHERE trainingID={0} AND TrainingEventActualDate IS NULL", trainingID)
        Return DataHelper.ExecuteDataset(sql)
    End Function

    ''' <summary>
    ''' Deletes and ends row changes
    ''' </summary>
    ''' <param name="row">DataRow to be deleted</param>
    ''' <remarks></remarks>
    Public Overrides Sub Delete(ByVal row As DataRow)
        Dim _ParentTable As String = "tblTrainingEventEmployee"
        Dim _ChildTable As String = "tblTrainingEvent"
        Dim _IDField As String = "TrainingEventID"

        ' The Original version is read so this works on a row already marked Deleted.
        Dim trainingEventID As Integer = CInt(row("TrainingEventID", DataRowVersion.Original))

        Dim sqllist As New List(Of String)

        ' Remove the trainingEvent from tblTrainingEventEmployee
        sqllist.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", _ParentTable, _IDField, trainingEventID))

        ' Attendee rows are removed before the event row they refer to.
        sqllist.Add(String.Format("DELETE FROM {0} WHERE {1}={2}", _ChildTable, _IDField, trainingEventID))

        DataHelper.ExecuteNonQuery(sqllist)

        ' For a row marked Deleted, AcceptChanges removes it from its table, so it is not left
        ' pending as a delete.
        row.AcceptChanges()
    End Sub
End Class
