''' <summary>
''' Subclasses a base info panel, passing Save clicks to the inherited SaveChanges and showing
''' either a selection prompt or the employee's name in the heading.
''' </summary>
Public Class EmployeeDetailsInfoPanel

    Private Sub SaveToolButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveChanges()
    End Sub

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) Then
            InfoPanelHeadingControl1.HeadingText = _
                "Please select an employee"
        Else
            ' Each ampersand is doubled, so a name like "Smith & Jones" shows one literal
            ' ampersand in the heading.
            InfoPanelHeadingControl1.HeadingText = _
                "Details for " & titleText.Replace("&", "&&")
        End If
    End Sub

End Class
