''' <summary>
''' Tells the user how many trial days are left, read from Activation.DemoDays. At zero or below, it
''' says the trial has ended and relabels the Continue button as Exit.
''' </summary>
Public Class frmActivationRequired

    Private Sub frmActivationRequired_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim daysLeft As Integer = Activation.DemoDays
        If daysLeft > 0 Then
            lblDaysLeft.Text = String.Format("You have {0} day(s) left in your trial.", daysLeft)
        Else
            ' Cancel ends the program once the trial is over (frmMain.HaveValidLicense).
            lblDaysLeft.Text = "Your trial has ended. Activate the program to go on using it."
            btnContinue.Text = "Exit"
        End If
    End Sub

End Class
