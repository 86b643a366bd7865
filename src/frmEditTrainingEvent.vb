' Records the completion of one training event for chosen employees. ShowDialog fills the checked
' list with the event's employees and reads the training's expiry period from its record. It then
' sets the qualification date to today so the change handler can fill in the expiry date. On OK,
' each checked employee gets the same qualification date, expiry and comments through the employee
' training update, and the dialog closes with OK.
Imports System.Data
Imports System.Text

Public Class frmEditTrainingEvent
    Private _TrainingEventID As Integer
    Private _trainingID As Integer
    ''' <summary>
    ''' Number of days from qualification to expiry. It stays 0 when the record's ExpiresInDays is
    ''' null, which turns off both the automatic expiry and the label suffix.
    ''' </summary>
    Private _trainingExpiresInDays As Integer
    ''' <summary>
    ''' Stays False until ShowDialog has cleared the expiry picker, so date changes before then
    ''' don't compute an expiry.
    ''' </summary>
    Private _formLoaded As Boolean
    Private _trainingName As String = String.Empty

    ''' <summary>
    ''' The order matters here: CacheTrainingInfo must set the expiry period, and _formLoaded must
    ''' be True, before the qualification date is set, so that the ValueChanged handler can compute
    ''' the expiry.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal TrainingEventID As Integer, ByVal trainingID As Integer, ByVal TrainingEventName As String) As System.Windows.Forms.DialogResult
        _TrainingEventID = TrainingEventID
        _trainingID = trainingID
        Me.LoadEmployees()
        Me.CacheTrainingInfo()
        DbDateTimePickerExpires.Value = Nothing
        _formLoaded = True
        DateTimePickerQualified.Value = Now.Date
        Return MyBase.ShowDialog()
    End Function

    Private Sub CacheTrainingInfo()
        Try
            Dim ds As DataSet = MyGlobals.Training.GetRecord(_trainingID)
            If Not IsNothing(ds) Then
                ' Only the first row is read. An empty result leaves the label and the cached
                ' values unchanged.
                If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                    Dim row As DataRow = ds.Tables(0).Rows(0)
                    If Not IsDBNull(row("ExpiresInDays")) Then
                        _trainingExpiresInDays = CType(row("ExpiresInDays"), Integer)
                    End If
                    _trainingName = row("TrainingName").ToString()
                    Dim sBuilder As New StringBuilder
                    sBuilder.AppendFormat("Training: {0}", _trainingName)
                    If _trainingExpiresInDays > 0 Then
                        sBuilder.AppendFormat(" (expires in {0} days)", _trainingExpiresInDays)
                    End If
                    Me.lblTrainingName.Text = sBuilder.ToString()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub LoadEmployees()
        Try
            Dim TDS As DataSet = MyGlobals.TrainingEvent.GetEmployees(_TrainingEventID)
            If Not IsNothing(TDS) Then
                If TDS.Tables.Count > 0 Then
                    With TDS.Tables(0)
                        For Each row As DataRow In .Rows
                            ' Each item carries the employee ID that btnOK_Click uses when it
                            ' updates records.
                            listBoxEmployees.Items.Add(New EmployeeInfo(CType(row("EmployeeID"), Integer), _
                            row("EmployeeName").ToString))
                        Next
                    End With
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim qualificationDate As Date = DateTimePickerQualified.Value
        Dim expires As Date

        ' A null expiry picker leaves expires at the Date default value, which is passed on
        ' unchanged.
        If Not IsDBNull(DbDateTimePickerExpires.Value) Then
            expires = CType(DbDateTimePickerExpires.Value, DateTime)
        End If

        Dim comments As String = txtComments.Text

        ' Only checked employees are updated, and all of them get the same date, expiry and
        ' comments.
        For Each empInfo As EmployeeInfo In Me.listBoxEmployees.CheckedItems
            'update employee record
            MyGlobals.Employee.UpdateTraining(empInfo.EmployeeID, _trainingID, qualificationDate, expires, comments)

        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DateTimePickerQualified_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePickerQualified.ValueChanged
        If _formLoaded AndAlso _trainingExpiresInDays > 0 Then
            ' For example, with a 365-day period, choosing a qualification date sets the expiry
            ' 365 days later.
            DbDateTimePickerExpires.Value = DateTimePickerQualified.Value.AddDays(_trainingExpiresInDays)
        End If
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        For i As Integer = 0 To listBoxEmployees.Items.Count - 1
            listBoxEmployees.SetItemChecked(i, True)
        Next
    End Sub
End Class
