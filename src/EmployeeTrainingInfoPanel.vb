''' <summary>
''' Shows the training records of the employee that the inherited panel holds in ParentRecordID and
''' ParentDisplayName, with GetDataSource loading them from MyGlobals.Employee. Adding and
''' refreshing call RefreshContents to reload the list. Deleting checks with the employee service
''' before asking the user, and removes the bound row only after the service confirms. Editing
''' passes the selected DataRow to a dialog and does not reload afterwards.
''' </summary>
Public Class EmployeeTrainingInfoPanel

    Protected Overrides Function GetDataSource() As System.Data.DataSet

        Return MyGlobals.Employee.GetTraining(Me.ParentRecordID)

    End Function

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim empID As Integer = Me.ParentRecordID

        ' Without a positive employee ID, the click does nothing.
        If empID > 0 Then

            Using dia As New frmAddEmployeeTraining

                dia.LoadDialog(empID, Me.ParentDisplayName)

                ' The list is reloaded only when the dialog returns OK, so cancelling leaves it
                ' unchanged.
                If dia.ShowDialog() = DialogResult.OK Then

                    Me.RefreshContents()

                End If

            End Using

        End If

    End Sub

    Protected Overrides Sub SetTitleText(ByVal titleText As String)

        If String.IsNullOrEmpty(titleText) Then
            Me.InfoPanelHeadingControl1.HeadingText = "Please select an employee"
        Else
            ' Ampersands are doubled so that a name such as "A&B" is not read as access-key
            ' markup.
            Me.InfoPanelHeadingControl1.HeadingText = "Training for " & titleText.Replace("&", "&&")
        End If

    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim chosenDRV As System.Data.DataRowView = Me.CurrentRowView

        If Not IsNothing(chosenDRV) Then

            Try

                ' A failure in this lookup or in the service calls below is shown to the user by
                ' the Catch block.
                Dim trainingID As Integer = CInt(chosenDRV.Item("TrainingID"))

                Dim empID As Integer = Me.ParentRecordID
                Dim empName As String = Me.ParentDisplayName

                Dim trainingName As String = chosenDRV.Row("TrainingName").ToString
                If String.IsNullOrEmpty(trainingName) Then
                    trainingName = "this training"
                End If

                'Make sure that the training is not required by a role
                If MyGlobals.Employee.IsTrainingRequired(empID, trainingID) Then

                    MsgBox(String.Format("You may not delete this training record{0}{0}It is required by one or more of this employee's roles", vbCrLf), MsgBoxStyle.Information)
                    Exit Sub

                End If

                Dim msg As String = String.Format("Are you sure you wish to remove {0} from the training, {1}?", empName, trainingName)

                If MsgBox(msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    ' The row leaves the view only when the service reports success, so the grid
                    ' matches the stored data.
                    If MyGlobals.Employee.DeleteEmployeeTraining(empID, trainingID) Then
                        chosenDRV.Delete()
                    End If

                End If

            Catch ex As Exception

                MsgBox(ex.Message)

            End Try

        End If


    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        Dim item As System.Data.DataRowView = Me.CurrentRowView

        If Not IsNothing(item) Then

            Dim trainingName As String = item.Row("TrainingName").ToString

            Using dia As New frmEditEmployeeTraining

                dia.LoadDialog(item.Row, Me.ParentDisplayName, trainingName)

                ' The dialog's result is ignored and nothing is refreshed, so edits appear only as
                ' far as the dialog writes them into the passed row.
                dia.ShowDialog()

            End Using

        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        Me.RefreshContents()

    End Sub

End Class
