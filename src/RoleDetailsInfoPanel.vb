''' <summary>
''' A panel for displaying the some details of a role
''' </summary>
Public Class RoleDetailsInfoPanel

  Public Sub New()
    MyBase.New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Private Sub SaveToolButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
    Me.SaveChanges()
  End Sub

  Protected Overrides Sub SetTitleText(ByVal titleText As String)
    ' A null or empty title shows a placeholder heading.
    If String.IsNullOrEmpty(titleText) Then
      Me.InfoPanelHeadingControl1.HeadingText = "No role selected"
    Else
      ' Each & is doubled so it shows literally, e.g. "R&D" becomes "Details for R&&D".
      Me.InfoPanelHeadingControl1.HeadingText = "Details for " & titleText.Replace("&", "&&")
    End If
  End Sub

End Class
