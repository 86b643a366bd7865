''' <summary>
''' Sets the panel heading from the training title, or a placeholder when the title is null or
''' empty, and saves changes when the toolbar save button is clicked.
''' </summary>
Public Class TrainingDetailsInfoPanel
    Inherits Training_Manager_3.DetailsInfoPanelBase

    Private Sub SaveToolButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveChanges()

    End Sub

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) Then
            Me.InfoPanelHeadingControl1.HeadingText = "No training selected"
        Else
            ' Each & is doubled, so the title "A & B" becomes "Details for A && B".
            Me.InfoPanelHeadingControl1.HeadingText = "Details for " & titleText.Replace("&", "&&")
        End If
    End Sub

End Class
