''' <summary>
''' Options page for the Training view. A set of radio options picks one of Training's built-in
''' queries or a saved query, and SetViewOptions turns the checked option into m_queryID,
''' m_viewTitle and, for some options, m_parameter. GetViewData ties the page to MyGlobals.Training,
''' LoadOptions fills the role combo and the saved-query combo, and EnableControls enables only the
''' input that belongs to the checked option.
''' </summary>
Public Class TrainingViewOptions
    Inherits ViewOptionsBase

    Protected Overrides Function GetViewData() As ViewDataBase
        Return MyGlobals.Training
    End Function

    Friend Overrides Sub InitializeQueryMaintenanceControl()
        ' The query maintenance control gets the saved-query combo and the Training view data, so
        ' the saved queries it works on are training ones.
        Me.QueryMaintenanceControl1.InitializeControl(Me.comboQueries, Me.GetViewData(), ViewDataBase.ViewTypes.Training)
    End Sub

    Protected Overrides Sub LoadOptions()
        LoadCombo(comboRoles, MyGlobals.Role)
        LoadQueryCombo(comboQueries, Me.GetViewData())
    End Sub

    ''' <summary>
    ''' Each input is enabled only while its own option is checked.
    ''' </summary>
    Protected Overrides Sub EnableControls()
        Dim rb As RadioButton = GetCheckedOption()
        numExpiringDays.Enabled = rb Is optionExpiringCertifications
        comboRoles.Enabled = rb Is optionForRole
        comboQueries.Enabled = rb Is optionCustom
        Me.QueryMaintenanceControl1.Enabled = rb Is optionCustom
    End Sub

    ''' <summary>
    ''' Query IDs follow Training.BuiltInQueries; -999 stands for a role or saved view that is not
    ''' chosen.
    ''' </summary>
    Protected Overrides Sub SetViewOptions()
        If optionCustom.Checked Then
            ' SelectedIndex is -1 when the combo is empty or nothing is chosen, and then
            ' SelectedValue is not read.
            If comboQueries.SelectedIndex > -1 Then
                m_queryID = CInt(comboQueries.SelectedValue)
                m_viewTitle = "Training: " + comboQueries.Text
            Else
                m_queryID = -999
                m_viewTitle = "Training (no view selected)"
            End If

        ElseIf optionRequiredByRoles.Checked Then
            m_queryID = Training.BuiltInQueries.RequiredByRoles
            m_viewTitle = "Training required by roles"

        ElseIf optionNotInAnyRole.Checked Then
            m_queryID = Training.BuiltInQueries.NotInAnyRoles
            m_viewTitle = "Training not required by any role"

        ElseIf optionExpiredCertifications.Checked Then
            m_queryID = Training.BuiltInQueries.WithExpiredCertifications
            m_viewTitle = "Training with expired certifications"

        ElseIf optionExpiringCertifications.Checked Then
            m_queryID = Training.BuiltInQueries.WithExpiringCertifications
            ' m_parameter is set only here and in the role branch, so other options leave it as it
            ' was. With 30 days chosen, the title reads "Training with certifications expiring
            ' within 30 days".
            m_parameter = CInt(Me.numExpiringDays.Value)
            m_viewTitle = String.Format("Training with certifications expiring within {0} days", m_parameter)

        ElseIf optionForRole.Checked Then
            m_queryID = Training.BuiltInQueries.ForRole
            If comboRoles.SelectedIndex > -1 Then
                m_parameter = CInt(comboRoles.SelectedValue)
                m_viewTitle = "Training for role: " + comboRoles.Text
            Else
                m_parameter = -999
                m_viewTitle = "Training (no role selected)"
            End If
        Else
            ' If no option is checked, the view falls back to all training.
            m_queryID = Training.BuiltInQueries.all
            m_viewTitle = "Training"
        End If
    End Sub
End Class
