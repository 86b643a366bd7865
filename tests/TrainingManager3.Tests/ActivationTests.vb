''' <summary>
''' The trial rule in Activation.DemoDays, which the start's licence check rests on.
''' </summary>
Public Class ActivationTests

    ''' <summary>
    ''' The helper stores the given first date, then asks DemoDays how many days are left. Each
    ''' assertion below therefore traces one first date through the trial rule.
    ''' </summary>
    Private Shared Function DaysLeftFrom(ByVal firstDate As Date) As Integer
        Training_Manager_3.My.Settings.FirstDate = firstDate
        Return Activation.DemoDays()
    End Function

    <Fact>
    Public Sub DemoDays_CountsFourteenDaysFromTheFirstDayAndNoneAfter()
        Dim saved As Date = Training_Manager_3.My.Settings.FirstDate
        Try
            ' Worked values: a first date of today gives 14, 13 days ago gives 1, and 14 days ago
            ' gives 0. A first date one day in the future also gives 0, not 15.
            Assert.Equal(14, DaysLeftFrom(Now.Date))
            Assert.Equal(1, DaysLeftFrom(Now.Date.AddDays(-13)))
            Assert.Equal(0, DaysLeftFrom(Now.Date.AddDays(-14)))
            Assert.Equal(0, DaysLeftFrom(Now.Date.AddDays(1)))
        Finally
            Training_Manager_3.My.Settings.FirstDate = saved
        End Try
    End Sub

    <Fact>
    Public Sub DemoDays_StartsTheTrialWhenTheFirstDateIsTheUnsetMarker()
        Dim saved As Date = Training_Manager_3.My.Settings.FirstDate
        Try
            ' The 1961-01-01 date counts as unset. DemoDays returns a full 14 and writes today as
            ' the new first date, which the next assertion reads back.
            Assert.Equal(14, DaysLeftFrom(New Date(1961, 1, 1)))
            Assert.Equal(Now.Date, Training_Manager_3.My.Settings.FirstDate)
        Finally
            Training_Manager_3.My.Settings.FirstDate = saved
        End Try
    End Sub

End Class
