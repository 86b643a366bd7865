Imports Microsoft.Reporting.WinForms

Public Class EmployeeView

#Region "Methods"
    Protected Overrides Function InfoPanels() As InfoPanelBase()
        ' Listed in the same order as the selector buttons.
        Return New InfoPanelBase() {EmployeeDetailsInfoPanel1, EmployeeTrainingInfoPanel1, EmployeeRoleInfoPanel1, EmployeeHistoryInfoPanel1, AttachmentsInfoPanel1}
    End Function

    Private Sub navBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navBtnAttachments.Click, navBtnDetails.Click, navBtnTraining.Click, navBtnRoles.Click, navBtnHistory.Click

        ' Every event wired to this handler comes from a ToolStripButton, so the cast holds.
        ShowPanel(CType(sender, System.Windows.Forms.ToolStripButton))

    End Sub

    Friend Overrides Sub PrintDetails(ByVal preview As Boolean, ByVal currentRecordOnly As Boolean)

        Dim ds As DataSet = Nothing

        ' Get the records to display in this report
        If currentRecordOnly Then
            ds = GetViewDataBase.GetRecord(CurrentRecordID)
        Else
            ' Note: to get the sort order, we need to get the selected column, then we can find which order is in use
            ds = GetViewDataSource(GetSortColumn, gridViewEmployees.SortOrder)
        End If

        ' A missing data set, one with no tables, or an empty first table all count as nothing to
        ' print.
        If IsNothing(ds) OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
            MsgBox("No record(s) to display", MsgBoxStyle.Information)
        Else
            ' We only pass one data set, to prevent Microsoft's report viewer from performing multiple queries for each
            ' sub-report.  Instead, we pre-load all related data and pass a table name, then let the sub-report
            ' callback routine filter the appropriate related data.  It will do this by data set and performing a filter
            ' on the table name.
            ds.Tables(0).TableName = "Employee"

            GetViewDataBase.Reports.ShowReport("EmployeeDetails.rdlc", ds, AddressOf SubReportCallback)
        End If

    End Sub

    Private Sub SubReportCallback(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)

        Try
            ' Store the current record's ID for use in the table filters later
            Dim parameter As ReportParameterInfo = e.Parameters("EmployeeID")
            Dim identity As Integer
            ' If the parameter is missing or not an integer, identity stays 0 and the queries
            ' below run for ID 0.
            If Not IsNothing(parameter) AndAlso parameter.DataType = ParameterDataType.Integer Then
                identity = Integer.Parse(parameter.Values(0))
            End If

            ' Now fill the related data tables for the current report
            Dim table As DataTable = Nothing
            ' These names must match the sub-report names used in EmployeeDetails.rdlc; any other
            ' sub-report gets no table and so no data source.
            Select Case e.ReportPath
                Case "EmployeeRoles"
                    table = CType(GetViewDataBase, Employee).GetRoles(identity).Tables(0)
                Case "EmployeeTraining"
                    table = CType(GetViewDataBase, Employee).GetTraining(identity).Tables(0)
                Case "EmployeeTrainingHistory"
                    table = CType(GetViewDataBase, Employee).GetTrainingHistory(identity).Tables(0)
            End Select

            ' Only the first data source name is filled, so each sub-report is expected to declare
            ' exactly one.
            If Not IsNothing(table) Then e.DataSources.Add(New ReportDataSource(e.DataSourceNames(0), table))
        Catch ex As Exception
            ' Something went wrong while trying to add the sub-report - just don't add it
        End Try

    End Sub
#End Region

#Region "Event handling"

    Private Sub gridViewEmployees_ColumnDividerDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnDividerDoubleClickEventArgs) Handles gridViewEmployees.ColumnDividerDoubleClick
        ResetGridLayout()
    End Sub

    ''' <summary>
    ''' An unsorted grid gives an empty string rather than Nothing.
    ''' </summary>
    Friend Overrides Function GetSortColumn() As String
        If Not IsNothing(gridViewEmployees.SortedColumn) Then
            Return gridViewEmployees.SortedColumn.Name
        End If
        Return String.Empty
    End Function
#End Region

End Class
