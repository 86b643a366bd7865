''' <summary>
''' Maps the checked radio option to a query ID, an optional day count and a view title for the
''' training status view, while the query combo and maintenance control work against the
''' TrainingStatus view data.
''' </summary>
Public Class StatusViewOptions
    Protected Overrides Function GetViewData() As ViewDataBase
        Return MyGlobals.TrainingStatus
    End Function

    Friend Overrides Sub InitializeQueryMaintenanceControl()
        QueryMaintenanceControl1.InitializeControl(comboQueries, GetViewData, ViewDataBase.ViewTypes.TrainingStatus)
    End Sub

    Protected Overrides Sub LoadOptions()
        MyGlobals.LoadQueryCombo(comboQueries, GetViewData)
    End Sub

    ''' <summary>
    ''' Enables each control only while its owning option is checked.
    ''' </summary>
    Protected Overrides Sub EnableControls()
        Dim b As RadioButton = GetCheckedOption()
        numExpiringCertificationDays.Enabled = b Is optionExpiringCertifications
        comboQueries.Enabled = b Is optionCustom
        QueryMaintenanceControl1.Enabled = b Is optionCustom
    End Sub

    Protected Overrides Sub SetViewOptions()
        If optionCustom.Checked Then
            If (comboQueries.SelectedIndex > -1) Then
                m_queryID = CInt(comboQueries.SelectedValue)
                m_viewTitle = "Training Status: " + comboQueries.Text
            Else
                ' -999 marks Custom checked with no query selected.
                m_queryID = -999
                m_viewTitle = "Training Status (no view selected)"
            End If
        ElseIf optionExpiredCertifications.Checked Then
            m_queryID = -1
            m_viewTitle = "Expired Training"
        ElseIf optionExpiringCertifications.Checked Then
            m_queryID = -2
            ' For example, a value of 30 gives the title "Training expiring within 30 days".
            m_parameter = CInt(numExpiringCertificationDays.Value)
            m_viewTitle = String.Format("Training expiring within {0} days", m_parameter)
        Else
            ' Used when no other option is checked.
            m_queryID = 0
            m_viewTitle = "Training Status"
        End If
    End Sub
End Class
