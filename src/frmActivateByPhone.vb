''' <summary>
''' Shows what the user reads out to support when activating by phone. It activates nothing.
''' </summary>
Public Class frmActivateByPhone

    Private Sub frmActivateByPhone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lowercased, as Activation.Activate stores it.
        txtMachineName.Text = Environment.MachineName.ToLower
        txtVersion.Text = String.Format("{0} {1}", My.Application.Info.ProductName, MyGlobals.Version)
    End Sub

End Class
