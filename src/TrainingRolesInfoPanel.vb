' Shows the roles linked to the training record given by ParentRecordID, plugging into
' ListInfoPanelBase through the GetDataSource and SetTitleText overrides. The add button opens a
' dialog seeded with every role plus the current links. On OK it saves the revised selection and
' reloads the list through RefreshContents.
Option Explicit On
Option Strict On

Public Class TrainingRolesInfoPanel
    Inherits ListInfoPanelBase
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Protected Overrides Function GetDataSource() As System.Data.DataSet
        Return MyGlobals.Training.GetRoles(ParentRecordID)

    End Function

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) Then
            Me.InfoPanelHeadingControl1.HeadingText = "No training selected"
        Else
            ' Each ampersand is doubled, so a title such as "Safety & First" is stored as "Safety
            ' && First".
            Me.InfoPanelHeadingControl1.HeadingText = "Roles for " & titleText.Replace("&", "&&")
        End If
    End Sub

    Private Sub btnAddRole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRole.Click
        Dim TrainingID As Integer = ParentRecordID

        ' An ID of zero or less means no training is selected, so the click does nothing.
        If TrainingID > 0 Then
            Dim AvailableRoles As DataSet = MyGlobals.Role.GetListBoxData()
            Dim CurrentRoles As DataSet = MyGlobals.Training.GetRoles(TrainingID)
            Dim DialogTitleText, DialogDescriptionText As String


            Dim DisplayName As String = Me.ParentDisplayName
            If String.IsNullOrEmpty(DisplayName) Then DisplayName = "this training"
            DialogTitleText = "Roles for " & DisplayName
            DialogDescriptionText = "Please select the roles which require this training"
            Using frm As New frmAddRelatedItems
                frm.LoadDialog(AvailableRoles, CurrentRoles, "RoleName", "RoleID", DialogTitleText, DialogDescriptionText, "roles")
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        ' A failed save shows the exception message and leaves the list
                        ' unrefreshed.
                        MyGlobals.Training.UpdateRoles(TrainingID, frm.RevisedData)
                        Me.RefreshContents()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End Using
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Me.RefreshContents()
    End Sub
End Class
