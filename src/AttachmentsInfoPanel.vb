''' <summary>
''' Lists the files attached to the view's current record and adds, opens and deletes them through
''' the view data's Attachments.
''' </summary>
Public Class AttachmentsInfoPanel

    Protected Overrides Function GetDataSource() As DataSet
        Return GetViewData.Attachments.GetAttachmentList(ParentRecordID, CInt(Category))
    End Function

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) Then
            InfoPanelHeadingControl1.HeadingText = "No record selected"
        Else
            InfoPanelHeadingControl1.HeadingText = "Attachments for " & titleText.Replace("&", "&&")
        End If
    End Sub

    ''' <summary>
    ''' A record that is not saved yet has no ID, so nothing can be attached to it. A file whose name
    ''' is already attached to the record is skipped, since its copy would replace the other.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim primaryKey As Integer = ParentRecordID
        If primaryKey <= 0 Then Exit Sub
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        Try
            For Each path As String In OpenFileDialog1.FileNames
                Dim fileName As String = System.IO.Path.GetFileName(path)
                If bsAttachments.Find("FileName", fileName) > -1 Then
                    MsgBox(String.Format("{0} is already attached.", fileName), MsgBoxStyle.Exclamation)
                Else
                    GetViewData.Attachments.AddAttachment(primaryKey, CInt(Category), path)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        RefreshContents()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, gridViewAttachments.CellDoubleClick
        Dim dataRow As DataRowView = CurrentRowView
        If IsNothing(dataRow) Then Return

        Dim path As String = GetViewData.Attachments.GetAbsolutePath(CInt(dataRow("AttachmentID")))
        If String.IsNullOrEmpty(path) OrElse Not System.IO.File.Exists(path) Then
            MsgBox(String.Format("The file {0} could not be found.", dataRow("FileName")), MsgBoxStyle.Exclamation)
            Return
        End If
        Try
            Process.Start(path)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim dataRow As DataRowView = CurrentRowView
        If IsNothing(dataRow) Then Return

        If MsgBox(String.Format("Are you sure you wish to delete the attachment {0}?", dataRow("FileName")), _
            MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                GetViewData.Attachments.DeleteAttachment(CInt(dataRow("AttachmentID")))
                dataRow.Delete()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshContents()
    End Sub

End Class
