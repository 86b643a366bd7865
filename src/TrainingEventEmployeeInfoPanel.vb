' Lists the employees of the selected training event, loading them by ParentRecordID from the base
' panel. Adding reads TrainingID from the parent binding source's current row, opens the add
' dialog with both ids, and reloads the list after an OK.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Public Class TrainingEventEmployeeInfoPanel
Inherits ListInfoPanelBase


    Protected Overrides Function GetDataSource() As System.Data.DataSet
        Return MyGlobals.TrainingEvent.GetEmployees(ParentRecordID)
    End Function

    Protected Overrides Sub SetTitleText(ByVal titleText As String)

        If String.IsNullOrEmpty(titleText) Then
            InfoPanelHeadingControl1.HeadingText = "No Training Event selected"
        Else
            ' Doubling ampersands stops WinForms reading them as mnemonic prefixes, so "A&B" shows
            ' literally.
            InfoPanelHeadingControl1.HeadingText = "Employees for Training Event " & titleText.Replace("&", "&&")
        End If

    End Sub

    Private Sub btnAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click
        Dim teID As Integer = ParentRecordID

        ' An id of zero or less means no event is selected, so the click does nothing.
        If teID > 0 Then
            Try
                ' A Current that isn't a DataRowView makes DirectCast throw, and the catch shows
                ' its message.
                Dim row As DataRow = DirectCast(ParentBindingSource.Current, DataRowView).Row
                If Not IsNothing(row) Then
                    If Not Convert.IsDBNull(row("TrainingID")) Then
                        Dim eteID As Integer = CInt(row("TrainingID"))
                        Using f As New frmAddTrainingEventEmployees
                            If f.ShowDialog(teID, eteID, ParentDisplayName) = Windows.Forms.DialogResult.OK Then
                                RefreshContents()
                            End If
                        End Using
                    End If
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
