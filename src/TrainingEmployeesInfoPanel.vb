''' <summary>
''' Lists the employees linked to the training given by ParentRecordID, using
''' MyGlobals.Training.GetEmployees, and lets the user add, edit, remove and refresh them. Each
''' button handler reads ParentRecordID and, except add, CurrentRowView, and returns quietly when
''' there is no training (ID of zero or less) or no selected row. Adding reloads the whole panel
''' after the dialog closes with OK. Removing deletes only the selected row view, and only after the
''' training object reports a successful delete.
''' </summary>
Public Class TrainingEmployeesInfoPanel

    Protected Overrides Function GetDataSource() As System.Data.DataSet
        Return MyGlobals.Training.GetEmployees(ParentRecordID)
    End Function

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) = True Then
            Me.InfoPanelHeadingControl1.HeadingText = "No training selected"
        Else
            ' Each ampersand is doubled so the heading shows it literally instead of taking it as
            ' a mnemonic prefix, e.g. "Safety & Health" displays as "Employees for Safety &
            ' Health".
            Me.InfoPanelHeadingControl1.HeadingText = "Employees for " & titleText.Replace("&", "&&")
        End If
    End Sub

    Private Sub btnAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click
        Dim trainingID As Integer = ParentRecordID
        If trainingID <= 0 Then Return

        Using dlg As New frmAddTrainingEmployees
            dlg.LoadDialog(trainingID)
            ' Only OK reloads the list; a cancelled dialog leaves the grid unchanged.
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.RefreshContents()
            End If
        End Using
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim trainingID As Integer = ParentRecordID
        Dim drv As DataRowView = CurrentRowView
        If IsNothing(drv) = True Then Return
        If trainingID <= 0 Then Return
        Dim empName As String = drv.Row.Item("EmployeeName").ToString
        Using f As New frmEditEmployeeTraining
            f.LoadDialog(drv.Row, empName, ParentDisplayName)
            f.ShowDialog()
        End Using
    End Sub

    Private Sub btnRemoveEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveEmployee.Click
        Dim trainingID As Integer = ParentRecordID
        Dim drv As DataRowView = CurrentRowView
        If IsNothing(drv) = True Then Return
        If trainingID <= 0 Then Return

        Try
            Dim empID As Integer = CInt(drv.Item("EmployeeID"))
            Dim empName As String = drv.Item("EmployeeName").ToString
            If String.IsNullOrEmpty(empName) = True Then empName = "this employee"
            Dim trainingName As String = Me.ParentDisplayName

            ' The required-by-role check runs before the confirmation, so the user is never asked
            ' to confirm a removal that would be refused.
            If CType(GetViewData(), Training).IsTrainingRequired(empID, trainingID) Then
                MsgBox(String.Format("You may not delete this employee record{0}{0}It is required by one or more of the employee's roles", vbCrLf), MsgBoxStyle.Information)
                Return
            End If

            Dim msg As String = String.Format("Are you sure you wish to remove {0} from the training, {1}?", empName, trainingName)
            If MsgBox(msg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The row leaves the grid only when DeleteEmployeeTraining returns True; otherwise
                ' the view stays as it was.
                If CType(GetViewData(), Training).DeleteEmployeeTraining(empID, trainingID) = True Then drv.Delete()
            End If

        Catch ex As Exception
            ' Any failure in the block, such as CInt on a DBNull EmployeeID, is shown as a plain
            ' message instead of propagating.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Me.RefreshContents()
    End Sub
End Class
