' Shows training records with a set of info panels beside its grid, and four toolbar buttons
' switch between the panels. Printing loads either the current record or the grid's rows in the
' grid's sort order. It renames the first table to match the report and passes a callback that
' fills the employee and role subreports by training ID.
Imports Microsoft.Reporting.WinForms

Public Class TrainingView
    Inherits ViewBase


    Protected Overrides Function InfoPanels() As Training_Manager_3.InfoPanelBase()
        Return New InfoPanelBase() {TrainingDetailsInfoPanel1, _
                                    TrainingEmployeesInfoPanel1, _
                                    TrainingRolesInfoPanel1, _
                                    AttachmentsInfoPanel1}
    End Function

    Private Sub navBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navBtnDetails.Click, navBtnAttachments.Click, navBtnRoles.Click, navBtnEmployees.Click
        Me.ShowPanel(CType(sender, ToolStripButton))
    End Sub

    Friend Overrides Sub PrintDetails(ByVal preview As Boolean, ByVal currentRecordOnly As Boolean)

        Dim ds As DataSet = Nothing
        If currentRecordOnly Then
            ds = MyGlobals.Training.GetRecord(Me.CurrentRecordID)
        Else
            ds = Me.GetViewDataSource(Me.GetSortColumn, Me.gridViewTraining.SortOrder)
        End If
        ' A missing data set, no tables or no rows stops printing with a message instead of
        ' showing an empty report.
        If IsNothing(ds) OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
            MsgBox("No Record to display", MsgBoxStyle.Information)
            Return
        End If

        ' The report binds to a table named Training, so the first table is renamed before it is
        ' shown.
        ds.Tables(0).TableName = "Training"

        Me.GetViewDataBase.Reports.ShowReport("TrainingDetails.rdlc", ds, AddressOf SubReportCallback)
    End Sub

    Private Sub SubReportCallback(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)
        Try
            Dim parameter As ReportParameterInfo = e.Parameters("TrainingID")
            Dim Training_Id As Integer
            ' If the parameter is null or not of Float type, the ID stays at its default of 0.
            If Not IsNothing(parameter) AndAlso parameter.DataType = ParameterDataType.Float Then
                Training_Id = Integer.Parse(parameter.Values(0))
            End If

            Dim dt As DataTable = Nothing
            Select Case e.ReportPath
                Case "TrainingEmployees"
                    dt = CType(GetViewDataBase(), Training).GetEmployees(Training_Id).Tables(0)
                Case "TrainingRoles"
                    dt = CType(GetViewDataBase(), Training).GetRoles(Training_Id).Tables(0)
            End Select
            If Not IsNothing(dt) Then
                ' Only the first data source name is filled, and subreports with any other path
                ' get no data.
                e.DataSources.Add(New ReportDataSource(e.DataSourceNames(0), dt))
            End If

        Catch ex As Exception

        End Try

    End Sub

    Friend Overrides Function GetSortColumn() As String
        If Not IsNothing(gridViewTraining.SortedColumn) Then
            Return gridViewTraining.SortedColumn.Name
        End If
        ' An empty name means the grid has no sorted column.
        Return String.Empty
    End Function

End Class
