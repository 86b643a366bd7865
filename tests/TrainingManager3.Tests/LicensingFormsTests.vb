''' <summary>
''' The licensing dialog of the start path.
''' </summary>
Public Class LicensingFormsTests

    <Fact>
    Public Sub ActivationRequired_ShowsTheDaysLeftAndOffersExitOnceTheTrialHasEnded()
        ' The user setting is saved here and restored in Finally, so the real start date survives
        ' the test.
        Dim saved As Date = Training_Manager_3.My.Settings.FirstDate
        Try
            ' Starting the trial today should leave 14 days and offer Continue trial. Starting it
            ' 14 days ago ends the trial and offers Exit.
            Training_Manager_3.My.Settings.FirstDate = Now.Date
            Using f As New frmActivationRequired
                f.Show()
                Assert.Contains("14 day(s) left", f.lblDaysLeft.Text)
                Assert.Equal("Continue trial", f.btnContinue.Text)
            End Using
            Training_Manager_3.My.Settings.FirstDate = Now.Date.AddDays(-14)
            Using f As New frmActivationRequired
                f.Show()
                Assert.Equal("Exit", f.btnContinue.Text)
            End Using
        Finally
            Training_Manager_3.My.Settings.FirstDate = saved
        End Try
    End Sub

End Class
