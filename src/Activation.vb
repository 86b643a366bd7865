''' <summary>
''' Keeps licence and trial state in the application's user settings. Activate stores the key,
''' email, activated flag and lowercased machine name, and ResetDemo restarts the trial from today;
''' both save straight away. DemoDays sets the first-use date the first time it finds the setting
''' still at its default, then counts the trial days left from that date.
''' </summary>
Public Class Activation

#Region " Declarations "
    Const TrialPeriod As Integer = 15
#End Region

#Region "Static Functions"

    Public Shared Sub Activate(ByVal activated As Boolean, ByVal productKey As String, ByVal email As String, ByVal machineName As String)
        My.Settings.ProductKey = productKey
        My.Settings.ActivationEmail = email
        My.Settings.Activated = activated
        ' A null machine name is stored as it is, because calling ToLower on Nothing would throw.
        If Not IsNothing(machineName) Then
            My.Settings.MachineName = machineName.ToLower
        Else
            My.Settings.MachineName = machineName
        End If
        My.Settings.Save()
    End Sub

    Public Shared Sub ResetDemo(ByVal email As String)
        My.Settings.ActivationEmail = email
        My.Settings.FirstDate = Now.Date
        My.Settings.Save()
    End Sub

    Public Shared Function RegisteredUser() As String
        Return My.Settings.ActivationEmail
    End Function

    Public Shared Function IsActivated() As Boolean
        Return My.Settings.Activated
    End Function

    Public Shared Function DemoDays() As Integer
        If My.Settings.FirstDate.Year = 1961 Then 'Unintialized setting:1/1/1961 12:00:00 AM
            My.Settings.FirstDate = Now.Date
            My.Settings.Save()
        End If
        ' Adding a day counts today as well: first used today gives 1 and so 14 days left, and
        ' from the fifteenth day on the result is 0.
        Dim daysSinceFirstUsage As Long = DateDiff(DateInterval.Day, My.Settings.FirstDate, Now.AddDays(1))
        If daysSinceFirstUsage > 0 And daysSinceFirstUsage < TrialPeriod Then
            Return CInt(TrialPeriod - daysSinceFirstUsage) 'days left
        Else
            Return 0 'trial period is over
        End If
    End Function

#End Region

End Class
