''' <summary>
''' Fills the employee view's option controls and turns the checked radio button into a query ID,
''' optional parameter and title that are stored in inherited fields. LoadOptions fills both combos,
''' EnableControls enables only the input belonging to the checked option, and SetViewOptions reads
''' those inputs.
''' </summary>
Public Class EmployeeViewOptions
    Inherits ViewOptionsBase

    Protected Overrides Function GetViewData() As ViewDataBase
        Return MyGlobals.Employee
    End Function

    Friend Overrides Sub InitializeQueryMaintenanceControl()
        ' The query combo and employee view data are handed over so that stored queries can be
        ' maintained for this view type.
        Me.QueryMaintenanceControl1.InitializeControl(Me.comboQueries, Me.GetViewData(), ViewDataBase.ViewTypes.Employee)
    End Sub

    Protected Overrides Sub LoadOptions()
        'Load the employee roles combo
        LoadCombo(comboRoles, MyGlobals.Role)

        'Load employees view combo with stored queries
        LoadQueryCombo(comboQueries, Me.GetViewData())
    End Sub

    Protected Overrides Sub EnableControls()
        ' Each input is enabled only while its own option is checked, so a switch of option
        ' disables the others.
        Dim rb As RadioButton = GetCheckedOption()

        numExpiringTrainingDays.Enabled = rb Is optionExpiringTraining
        comboQueries.Enabled = rb Is optionCustom
        comboRoles.Enabled = rb Is optionInRole
        Me.QueryMaintenanceControl1.Enabled = rb Is optionCustom
    End Sub

    Protected Overrides Sub SetViewOptions()
        If optionCustom.Checked Then
            If comboQueries.SelectedIndex > -1 Then
                ' SelectedIndex of -1 means no item, so SelectedValue is read only once a query is
                ' chosen.
                m_queryID = CInt(comboQueries.SelectedValue)
                m_viewTitle = "Employees: " + comboQueries.Text
            Else    'custom was checked, but no view is selected
                ' No query is chosen, so -999 is stored and the title reports that no view is
                ' selected.
                m_queryID = -999
                m_viewTitle = "Employees (no view selected)"
            End If

        ElseIf optionExpiredTraining.Checked Then
            ' The built-in options use fixed negative IDs, which keeps them apart from the stored
            ' query IDs taken from the combo.
            m_queryID = -1
            m_viewTitle = "Employees with expired training"

        ElseIf optionExpiringTraining.Checked Then
            m_queryID = -2
            ' The spinner value becomes the parameter, so a value of 30 gives the title "Employees
            ' with training expiring within 30 days".
            m_parameter = CInt(Me.numExpiringTrainingDays.Value)
            m_viewTitle = String.Format("Employees with training expiring within {0} days", m_parameter)

        ElseIf optionInRole.Checked Then
            m_queryID = -3

            If Me.comboRoles.SelectedIndex > -1 Then
                m_parameter = CInt(comboRoles.SelectedValue)
                m_viewTitle = "Employees in role: " + comboRoles.Text
            Else    'in role was checked, but no role is selected
                ' The role ID is passed in m_parameter, so with no role chosen it gets -999 while
                ' the query ID stays -3.
                m_parameter = -999
                m_viewTitle = "Employees (no role selected)"
            End If
        Else
            ' With no option checked, the view falls back to ID 0 and the plain "Employees" title.
            m_queryID = 0
            m_viewTitle = "Employees"
        End If
    End Sub
End Class
