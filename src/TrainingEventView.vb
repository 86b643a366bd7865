' Shows training event records in three info panels and prints them as a report. The navigation
' buttons switch panels. PrintDetails sends either the current record or the grid's records, in
' the grid's sort order, to the details report. SubReportCallback fills that report's employee
' subreport with the employees for the training event ID the report passes in.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms

Partial Public Class TrainingEventView
    Inherits ViewBase

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Function InfoPanels() As InfoPanelBase()
        Return New InfoPanelBase() {TrainingEventDetailsInfoPanel1, _
            TrainingEventEmployeeInfoPanel1, _
            AttachmentsInfoPanel1}
    End Function

    ''' <summary>
    ''' All three navigation buttons share this handler, and the clicked button tells ShowPanel
    ''' which panel to show.
    ''' </summary>
    Private Sub navBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles navBtnDetails.Click, navBtnEmployees.Click, navBtnAttachments.Click
        ShowPanel(DirectCast(sender, ToolStripButton))
    End Sub

    Friend Overrides Sub PrintDetails(ByVal preview As Boolean, ByVal currentRecordOnly As Boolean)
        Dim ds As DataSet = Nothing
        'the training event employees report gets it's employees from the training event details report
        'but it doesn't get the training event details themselves, so we have to reload those ourselves
        If currentRecordOnly Then
            ds = MyGlobals.TrainingEvent.GetReportRecord(CurrentRecordID)
        Else 'all records - visible in grid
            ' The sort comes from the grid so the printout matches the screen; an unsorted grid
            ' gives an empty sort column.
            ds = GetViewDataSource(GetSortColumn, Me.gridViewRoles.SortOrder)
        End If

        ' Covers a missing dataset, a dataset with no tables and an empty first table alike.
        If IsNothing(ds) OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
            MsgBox("No Record to display", MsgBoxStyle.Information)
            Return
        End If
        ds.Tables(0).TableName = "TrainingEvent"
        GetViewDataBase.Reports.ShowReport("TrainingEventDetails.rdlc", ds, AddressOf SubReportCallback)
    End Sub

    Private Sub SubReportCallback(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)
        Try
            Dim param As ReportParameterInfo = e.Parameters("TrainingEventID")
            Dim trainingEventID As Integer
            ' A missing or non-integer TrainingEventID leaves the ID at 0.
            If Not IsNothing(param) AndAlso param.DataType = ParameterDataType.Integer Then
                trainingEventID = Integer.Parse(param.Values.Item(0))
            End If

            Dim dt As DataTable = Nothing
            ' Only the TrainingEventEmployees subreport gets data here; any other path leaves dt
            ' as Nothing, so no data source is added.
            Select Case e.ReportPath
                Case "TrainingEventEmployees"
                    'employees for this training event
                    dt = DirectCast(GetViewDataBase(), TrainingEvent).GetEmployees(trainingEventID).Tables(0)
            End Select

            If Not IsNothing(dt) Then
                e.DataSources.Add(New ReportDataSource(e.DataSourceNames(0), dt))
            End If
        Catch ex As Exception

        End Try
    End Sub

    Friend Overrides Function GetSortColumn() As String
        If Not IsNothing(gridViewRoles.SortedColumn) Then
            Return gridViewRoles.SortedColumn.Name
        Else
            Return String.Empty
        End If
    End Function

End Class
