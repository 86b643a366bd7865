' Lists the training history of one employee. The inherited panel loads rows through GetDataSource
' for the current ParentRecordID. The heading shows the selected employee. Delete removes the
' current row after the user confirms, and Refresh reloads everything through RefreshContents.
Imports Training_Manager_3.MyGlobals
Public Class EmployeeHistoryInfoPanel

    Protected Overrides Function GetDataSource() As DataSet
        Return MyGlobals.Employee.GetTrainingHistory(ParentRecordID)
    End Function

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) Then
            InfoPanelHeadingControl1.HeadingText = _
                "No employee selected"
        Else
            InfoPanelHeadingControl1.HeadingText = _
                "Training history for " & titleText.Replace("&", "&&")
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim objTH As DataRowView = CurrentRowView
        ' With no row selected there is nothing to delete, so the click does nothing and no prompt
        ' appears.
        If IsNothing(objTH) Then Exit Sub
        If MsgBox("Are you sure you wish to remove this training history record?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle)) = MsgBoxResult.Yes Then
            Try
                Dim intEmployeeTrainingHistoryID As Integer = CInt(objTH.Item("EmployeeTrainingHistoryID"))
                Dim objData As Employee = GetViewData()
                ' The row leaves the view only when the data layer reports success. Any exception
                ' is shown in a message box and is not thrown on.
                If objData.DeleteTrainingHistory(intEmployeeTrainingHistoryID) Then
                    CurrentRowView.Delete()
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshContents()
    End Sub

End Class
