Public Class RoleEmployeesInfoPanel
    Inherits ListInfoPanelBase

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.


    End Sub


    Protected Overrides Function GetDataSource() As System.Data.DataSet

        Return MyGlobals.Role.GetEmployees(ParentRecordID)

    End Function

    Protected Overrides Sub SetTitleText(ByVal titleText As String)

        ' A null or empty title is treated as no role being selected.
        If String.IsNullOrEmpty(titleText) Then
            Me.InfoPanelHeadingControl1.HeadingText = "No role selected"
        Else
            ' The ampersand is doubled so a role name containing one shows literally instead of
            ' being read as a Windows Forms mnemonic marker.
            Me.InfoPanelHeadingControl1.HeadingText = "Employees for " & titleText.Replace("&", "&&")
        End If

    End Sub


    Protected Overrides ReadOnly Property RowHighlightVisible() As Boolean
        Get
            Return True
        End Get
    End Property

    Private Sub btnAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click

        'handle adding an employee to the current role

        'What is the currently selected role
        Dim roleID As Integer = Me.ParentRecordID
        ' Zero or a negative ID means no role is selected, so the dialog is not shown.
        If roleID <= 0 Then Return

        'get data for employees
        Dim allEmployees As DataSet = MyGlobals.Employee.GetListBoxData
        Dim currentEmployees As DataSet = MyGlobals.Role.GetEmployees(roleID)


        Dim title As String
        Dim rolename As String = Me.ParentDisplayName
        If String.IsNullOrEmpty(rolename) Then rolename = "(unspecified)"
        title = "Employees for role: " + rolename
        Dim instructions As String = "Please select the employees to associate with this role"

        'show the dialog that allows us to choose from the list
        Using dlg As New frmAddRelatedItems
            dlg.LoadDialog(allEmployees, currentEmployees, "EmployeeName", "EmployeeID", title, instructions, "employees")
            If dlg.ShowDialog() = DialogResult.OK Then
                'Things are little simpler here as the role object is just a name, but we do need 
                'to tell it to handle updating the correct table
                Try
                    ' If the view data is not a Role, DirectCast throws, and the Catch below shows
                    ' the message.
                    DirectCast(Me.GetViewData, Role).UpdateEmployees(roleID, dlg.RevisedData)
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

        Dim rowView As DataRowView = Me.CurrentRowView
        If IsNothing(rowView) Then Return

        Try

            Dim roleID As Integer = Me.ParentRecordID
            ' A missing or non-numeric EmployeeID throws here, and the Catch below reports it.
            Dim employeeID As Integer = CType(rowView("EmployeeID"), Integer)
            Dim employeeName As String = rowView("EmployeeName").ToString
            Dim rolename As String = Me.ParentDisplayName
            If MsgBox(String.Format("Are you sure you wish to remove {0} from the role, {1}?", employeeName, rolename), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The stored link is removed first; if that throws, the row stays in the grid.
                MyGlobals.Role.DeleteEmployeeFromRole(roleID, employeeID)
                ' Deleting the row view updates the grid without reloading the list.
                Me.CurrentRowView.Delete()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
End Class
