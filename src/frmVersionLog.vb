''' <summary>
''' Shows only the product name, a blank line and the assembly version.
''' </summary>
Public Class frmVersionLog

    Private Sub frmVersionLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtLog.Text = String.Format("{0}{1}{1}Version {2}", My.Application.Info.ProductName, vbCrLf, My.Application.Info.Version.ToString)
    End Sub

End Class
