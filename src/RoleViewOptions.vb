' Turns the checked radio option into a query ID, an optional parameter and a title for the role
' view. EnableControls enables only the inputs of the checked option, and SetViewOptions writes
' m_queryID, m_parameter and m_viewTitle from the same choice.
Imports System.Windows.Forms

Public Class RoleViewOptions
	Inherits ViewOptionsBase

	Protected Overrides Function GetViewData() As ViewDataBase
		Return MyGlobals.Role
	End Function

	Friend Overrides Sub InitializeQueryMaintenanceControl()
		QueryMaintenanceControl1.InitializeControl(comboQueries, GetViewData, ViewDataBase.ViewTypes.Role)
	End Sub

	Protected Overrides Sub LoadOptions()
		MyGlobals.LoadCombo(comboTraining, MyGlobals.Training)
		MyGlobals.LoadQueryCombo(comboQueries, GetViewData)
	End Sub

	Protected Overrides Sub EnableControls()
		Dim rb = GetCheckedOption()
		' Each input is enabled only when its own option is checked.
		numExpiringTrainingDays.Enabled = rb Is optionExpiringTraining
		comboQueries.Enabled = rb Is optionCustom
		comboTraining.Enabled = rb Is optionWithTraining
		QueryMaintenanceControl1.Enabled = rb Is optionCustom
	End Sub

	Protected Overrides Sub SetViewOptions()
		If optionCustom.Checked Then
			If comboQueries.SelectedIndex > -1 Then
				m_queryID = comboQueries.SelectedValue
				m_viewTitle = "Roles: " & comboQueries.Text
			Else
				' -999 marks that Custom was chosen but no saved query is selected.
				m_queryID = -999
				m_viewTitle = "Roles (no view selected)"
			End If
		ElseIf optionExpiredTraining.Checked Then
			m_queryID = -1
			m_viewTitle = "Roles with expired training"
		ElseIf optionExpiringTraining.Checked Then
			m_queryID = -2
			' For example, a value of 30 gives the title "Roles with training expiring within 30
			' days".
			m_parameter = Convert.ToInt32(numExpiringTrainingDays.Value)
			m_viewTitle = String.Format("Roles with training expiring within {0} days", m_parameter)
		ElseIf optionWithTraining.Checked Then
			m_queryID = -3
			If comboTraining.SelectedIndex > -1 Then
				m_parameter = comboTraining.SelectedValue
				m_viewTitle = "Roles for training: " & comboTraining.Text
			Else
				m_parameter = -999
				m_viewTitle = "Roles (no training selected)"
			End If
		Else
			' When none of the listed options is checked, the ID is 0 with a plain title.
			m_queryID = 0
			m_viewTitle = "Roles"
		End If
	End Sub

End Class
