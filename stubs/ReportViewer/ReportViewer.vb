' Stand-in for Microsoft's ReportViewer control (Microsoft.Reporting.WinForms): it shows the
' rows LocalReport computes as plain text and reports failures through ReportError.
Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer

        Private _localReport As New LocalReport

        Public Event ReportError(ByVal sender As Object, ByVal e As ReportErrorEventArgs)

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        ''' <summary>
        ''' Drops the definition, data sources and handlers set so far.
        ''' </summary>
        Public Sub Reset()
            _localReport = New LocalReport
            txtReport.Clear()
        End Sub

        ''' <summary>
        ''' Renders the report; never throws. A failure raises ReportError and, unless a handler
        ''' set Handled, its message is shown in place of the report.
        ''' </summary>
        Public Sub RefreshReport()
            Try
                txtReport.Lines = _localReport.Render().ToArray()
            Catch ex As Exception
                Dim args As New ReportErrorEventArgs(ex)
                RaiseEvent ReportError(Me, args)
                txtReport.Text = If(args.Handled, "", ex.Message)
            End Try
        End Sub

    End Class

End Namespace
