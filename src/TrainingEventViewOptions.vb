''' <summary>
''' Configures the training-event view by overriding base-class hooks. It fills the training and
''' saved-query combos, enables only the input tied to the checked radio option, and turns that
''' choice into a query ID, an optional parameter and a view title kept in inherited fields.
''' </summary>
Public Class TrainingEventViewOptions

    Protected Overrides Function GetViewData() As ViewDataBase
        Return MyGlobals.TrainingEvent
    End Function

    Friend Overrides Sub InitializeQueryMaintenanceControl()
        QueryMaintenanceControl1.InitializeControl(comboQueries, GetViewData, ViewDataBase.ViewTypes.TrainingEvent)
    End Sub

    Protected Overrides Sub LoadOptions()
        LoadCombo(comboTraining, MyGlobals.Training)
        LoadQueryCombo(comboQueries, GetViewData)
    End Sub

    Protected Overrides Sub EnableControls()
        ' Each input is enabled only while its own radio option is checked, matching
        ' SetViewOptions, which reads only the checked option's input.
        Dim checkedOption As RadioButton = Me.GetCheckedOption
        numUpcomingDays.Enabled = (checkedOption Is Me.optionUpcoming)
        comboQueries.Enabled = (checkedOption Is Me.optionCustom)
        comboTraining.Enabled = (checkedOption Is Me.optionForTraining)
        QueryMaintenanceControl1.Enabled = (checkedOption Is Me.optionCustom)
    End Sub

    Protected Overrides Sub SetViewOptions()
        If optionCustom.Checked Then
            If comboQueries.SelectedIndex > -1 Then
                Me.m_queryID = CInt(comboQueries.SelectedValue)
                Me.m_viewTitle = "Training Event: " + comboQueries.Text
            Else
                ' With no saved query selected, the ID becomes -999 and the title says no view is
                ' selected.
                Me.m_queryID = -999
                Me.m_viewTitle = "Training Event (no view selected)"
            End If
        ElseIf optionUpcoming.Checked Then
            Me.m_queryID = -3
            ' The day count is truncated to an integer, so 14 gives "Training Events within 14
            ' days".
            Me.m_parameter = CInt(numUpcomingDays.Value)
            Me.m_viewTitle = String.Format("Training Events within {0} days", m_parameter)
        ElseIf optionFuture.Checked Then
            Me.m_queryID = -2
            Me.m_viewTitle = "Future Training Events"
        ElseIf optionForTraining.Checked Then
            ' The query ID here is fixed, and the chosen training's value travels in m_parameter.
            Me.m_queryID = -1
            If comboTraining.SelectedIndex > -1 Then
                Me.m_parameter = CInt(comboTraining.SelectedValue)
                Me.m_viewTitle = "Events for Training: " + comboTraining.Text
            Else
                Me.m_parameter = -999
                Me.m_viewTitle = "Training Events (no training selected)"
            End If
        Else
            ' When none of the four options is checked, the query ID is 0 and the title is
            ' generic.
            Me.m_queryID = 0
            Me.m_viewTitle = "Training Events"
        End If
    End Sub

End Class
