''' <summary>
''' Shows role records in four info panels that are picked with toolbar buttons, and prints them
''' through the RoleDetails report. Printing uses either the current record or the whole view in the
''' grid's current sort order. A callback fills the report's subreports on demand, loading a role's
''' employees or trainings by its RoleID parameter.
''' </summary>
Public Class RoleView

#Region "Properties"

#End Region

#Region "TreeView"
    Protected Overrides Function InfoPanels() As Training_Manager_3.InfoPanelBase()
        Return New InfoPanelBase() {RoleDetailsInfoPanel1, RoleEmployeesInfoPanel1, RoleTrainingInfoPanel1, AttachmentsInfoPanel1}
    End Function
#End Region

#Region "Details Panel"
    Private Sub navBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles navBtnAttachments.Click, navBtnDetails.Click, _
        navBtnEmployees.Click, navBtnTraining.Click
        ShowPanel(CType(sender, System.Windows.Forms.ToolStripButton))
    End Sub
#End Region
    
#Region "Printing"
    Friend Overrides Sub PrintDetails(ByVal preview As Boolean, ByVal currentRecordOnly As Boolean)
        Dim ds As DataSet = Nothing
        If currentRecordOnly Then
            ds = MyGlobals.Role.GetRecord(CurrentRecordID)
        Else
            ' The sort column comes from GetSortColumn, which returns an empty string when the
            ' grid has no sorted column.
            ds = GetViewDataSource(GetSortColumn, gridViewRoles.SortOrder)
        End If
        ' A missing data set, a data set with no tables or an empty first table each stop here, so
        ' the report never opens without rows.
        If IsNothing(ds) OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
            MsgBox("No Record to display", MsgBoxStyle.Information) : Exit Sub
        End If
        ds.Tables(0).TableName = "Role"

        GetViewDataBase.Reports.ShowReport("RoleDetails.rdlc", ds, AddressOf SubReportCallback)
    End Sub

    Private Sub SubReportCallback(ByVal sender As Object, ByVal e As Microsoft.Reporting.WinForms.SubreportProcessingEventArgs)
        Try
            Dim pRoleID As Microsoft.Reporting.WinForms.ReportParameterInfo = e.Parameters.Item("RoleID")

            Dim roleID As Integer
            ' If the parameter is absent or is not an Integer, roleID stays 0 and the subreport
            ' queries run with 0.
            If Not IsNothing(pRoleID) AndAlso pRoleID.DataType = Microsoft.Reporting.WinForms.ParameterDataType.Integer Then
                roleID = Integer.Parse(pRoleID.Values(0))
            End If

            Dim dt As DataTable = Nothing
            ' Subreport paths other than these two get no data source added.
            Select Case e.ReportPath
                Case "RoleEmployees"
                    dt = CType(GetViewDataBase(), Role).GetEmployees(roleID).Tables(0)
                Case "RoleTraining"
                    dt = CType(GetViewDataBase(), Role).GetTrainings(roleID).Tables(0)
            End Select

            If Not IsNothing(dt) Then
                e.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource(e.DataSourceNames(0), dt))
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Friend Overrides Function GetSortColumn() As String
        If Not IsNothing(gridViewRoles.SortedColumn) Then
            Return gridViewRoles.SortedColumn.Name
        End If
        Return String.Empty
    End Function

End Class
