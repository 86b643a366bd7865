' Shows a local report in ReportViewer1. The caller sets it up with one of three methods: an
' embedded resource name, a file path, or report definition XML. Each method resets the viewer
' before adding the data sources. The report renders on the form's first activation, and viewer
' errors are shown in a message box.
Imports Microsoft.Reporting.WinForms

Public Class frmReport

    Private _activated As Boolean

    Private Sub frmReport_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

        'Check if the report is not already active
        If Not _activated Then
            _activated = True
            ReportViewer1.RefreshReport()
        End If

    End Sub


    Friend Sub SetReportOptions(ByVal resourceName As String, _
                                ByVal rdsList As List(Of ReportDataSource), _
                                ByVal subReportCallback As SubreportProcessingEventHandler)

        ' The reset comes first so that the definition and data sources from an earlier call do
        ' not carry over.
        ReportViewer1.Reset()
        With ReportViewer1.LocalReport
            .ReportEmbeddedResource = resourceName
            If Not IsNothing(subReportCallback) Then
                ' The subreport handler is optional. The XML variant never attaches one.
                AddHandler .SubreportProcessing, subReportCallback
            End If

            'Add any available data sources
            For Each rds As ReportDataSource In rdsList
                .DataSources.Add(rds)
            Next
        End With

    End Sub

    Friend Sub SetReportOptions(ByVal rdsList As List(Of ReportDataSource), _
                                ByVal subReportCallback As SubreportProcessingEventHandler, _
                                ByVal reportPath As String)

        ReportViewer1.Reset()
        With ReportViewer1.LocalReport
            .ReportPath = reportPath
            If Not IsNothing(subReportCallback) Then
                AddHandler .SubreportProcessing, subReportCallback
            End If

            'Add any available data sources
            For Each rds As ReportDataSource In rdsList
                .DataSources.Add(rds)
            Next
        End With

    End Sub
    Friend Sub SetXMLReportOptions(ByVal reportXML As String, _
                                   ByVal rdsList As List(Of ReportDataSource))

        ReportViewer1.Reset()
        With ReportViewer1.LocalReport
            Using reportStream = New System.IO.MemoryStream
                ' Write the XML to the stream, then rewind
                Dim memBytes() = System.Text.Encoding.Unicode.GetBytes(reportXML)
                reportStream.Write(memBytes, 0, memBytes.Length)
                ' Write leaves the position at the end of the stream, so it is moved back to 0
                ' before the definition is read.
                reportStream.Position = 0

                'Load the report  
                .LoadReportDefinition(reportStream)
            End Using

            'Add any available data sources
            For Each rds As ReportDataSource In rdsList
                .DataSources.Add(rds)
            Next
        End With

    End Sub

    Private Sub ReportViewer1_ReportError(ByVal sender As System.Object, ByVal e As Microsoft.Reporting.WinForms.ReportErrorEventArgs) Handles ReportViewer1.ReportError

        ' Only the exception message is shown.
        MsgBox(e.Exception.Message)

    End Sub

End Class
