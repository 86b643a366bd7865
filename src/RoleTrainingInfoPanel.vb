''' <summary>
''' Lists the trainings linked to the role in ParentRecordID and lets the user add or remove those
''' links. GetDataSource loads the list from MyGlobals.Role.GetTrainings, and the heading shows the
''' role name. Adding opens frmAddRelatedItems with every training and the current links, saves the
''' revised set, then reloads the panel. Removing asks for confirmation, deletes one link and drops
''' its row from the view without a reload. Errors from either save appear in a message box.
''' </summary>
Public Class RoleTrainingInfoPanel

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "inherited functions"
    Protected Overrides Function GetDataSource() As DataSet
        Return MyGlobals.Role.GetTrainings(ParentRecordID)
    End Function

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) Then
            Me.InfoPanelHeadingControl1.HeadingText = "No role selected"
        Else
            ' Ampersands are doubled so the label shows them literally rather than as mnemonic
            ' markers; for example "R&D" becomes "R&&D" and displays as "R&D".
            Me.InfoPanelHeadingControl1.HeadingText = "Training for " & titleText.Replace("&", "&&")
        End If
    End Sub

#End Region

    Private Sub btnAddTraining_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTraining.Click
        Dim roleID As Integer = Me.ParentRecordID
        ' A role ID of zero or less means no role is selected, so the dialog never opens.
        If roleID <= 0 Then Exit Sub
        Dim allTrainings As DataSet = MyGlobals.Training.GetListBoxData()
        Dim associatedTrainings As DataSet = MyGlobals.Role.GetTrainings(roleID)

        Dim title As String
        Dim roleName As String = Me.ParentDisplayName
        If String.IsNullOrEmpty(roleName) Then roleName = "(unspecified)"
        title = "Training for role: " & roleName

        Dim instructions As String = "Please select the training to associate with this role"

        Using form As New frmAddRelatedItems()
            form.LoadDialog(allTrainings, associatedTrainings, "TrainingName", "TrainingID", title, instructions, "training")

            If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' Runs only when the dialog returns OK; any other result leaves the links
                    ' untouched.
                    MyGlobals.Role.UpdateTrainings(roleID, form.RevisedData)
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
        If IsNothing(rowView) Then Exit Sub

        Try
            Dim roleID As Integer = Me.ParentRecordID
            Dim roleName As String
            Dim trainingID As Integer = CInt(rowView("TrainingID"))
            Dim trainingName As String = rowView("TrainingName").ToString
            roleName = Me.ParentDisplayName

            Dim question As String
            Dim result As MsgBoxResult
            question = String.Format("Are you sure you wish to remove the training, {0} from this role, {1}?", trainingName, roleName)
            result = MsgBox(question, MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            ' Any answer other than Yes leaves the data untouched.
            If result <> MsgBoxResult.Yes Then Exit Sub

            Dim r As Role = Me.GetViewData
            r.DeleteTrainingFromRole(roleID, trainingID)
            ' Reached only if the delete above raised no exception, so a failed delete leaves the
            ' row visible.
            Me.CurrentRowView.Delete()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
