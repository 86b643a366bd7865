''' <summary>
''' Lists the roles linked to the parent employee record and lets the user add or remove them. The
''' list comes from the employee's roles for ParentRecordID, and the heading names the selected
''' employee. Adding opens a selection dialog seeded with all roles and the current ones, saves the
''' revised selection, then reloads. Removing deletes one role link after a yes/no prompt and drops
''' that row from the view. Errors from either change are shown in a message box.
''' </summary>
Public Class EmployeeRoleInfoPanel

    Protected Overrides Function GetDataSource() As DataSet
        Return MyGlobals.Employee.GetRoles(ParentRecordID)
    End Function

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) = True Then
            InfoPanelHeadingControl1.HeadingText = "Please select an employee"
        Else
            ' Each & is doubled, so "Smith & Co" becomes "Smith && Co", the Windows Forms escape
            ' for showing a literal ampersand.
            InfoPanelHeadingControl1.HeadingText = String.Concat("Roles for ", titleText.Replace("&", "&&"))
        End If
    End Sub


    Private Sub btnNewRole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewRole.Click

        Dim primaryKey As Integer = ParentRecordID
        ' A key of zero or less is treated as no employee, and the click does nothing.
        If primaryKey <= 0 Then Exit Sub

        Dim allRoles As DataSet = MyGlobals.Role.GetListBoxData()
        Dim currentRoles As DataSet = MyGlobals.Employee.GetRoles(primaryKey)

        Dim employeeName As String = ParentDisplayName
        If String.IsNullOrEmpty(employeeName) = True Then
            employeeName = "this employee"
        End If
        Dim dialogTitle As String = "Roles for " & employeeName
        Dim dialogText As String = "Please select the roles to associate with this employee"

        Using addRelatedItemsDialog As New frmAddRelatedItems
            addRelatedItemsDialog.LoadDialog(allRoles, currentRoles, "RoleName", "RoleID", dialogTitle, dialogText, "roles")
            If addRelatedItemsDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' RefreshContents runs only if the update succeeds, so a failure leaves the
                    ' old roles showing.
                    CType(GetViewData(), Employee).UpdateRoles(primaryKey, addRelatedItemsDialog.RevisedData)
                    RefreshContents()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End Using

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshContents()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim dataRow As System.Data.DataRowView = CurrentRowView
        If IsNothing(dataRow) = True Then Return

        Try
            ' A missing column or a non-numeric RoleID lands in the catch and is shown as a
            ' message.
            Dim roleKey As Integer = CInt(dataRow("RoleID"))
            Dim roleName As String = dataRow("RoleName").ToString
            Dim employeeName As String = ParentDisplayName
            If String.IsNullOrEmpty(employeeName) = True Then employeeName = "this employee"
            Dim primaryKey As Integer = ParentRecordID
            If MsgBox(String.Format("Are you sure you wish to remove {0} from the {1} role?", employeeName, roleName), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The stored link is removed before the row, so if this call throws, the role
                ' stays visible.
                MyGlobals.Role.DeleteEmployeeFromRole(roleKey, primaryKey)
                CurrentRowView.Delete()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
