' Shows reports modally in frmReport, either from a stored report definition or from RDL generated
' out of a dataset's columns. ShowReport looks for the report name as a file under the ReportsPath
' setting and falls back to an embedded resource of the same name. ShowDynamicReport builds the
' XML through Rdl.RdlGenerator. Both bind only the dataset's first table, and both show any
' exception in a message box instead of passing it on.
Imports System.IO

Public Class Reports
    Private _connectionString As String
    Friend Sub New(ByVal connectionString As String)
        _connectionString = connectionString
    End Sub
    ''' <summary>
    ''' The first table is registered under its own TableName, so the report definition must use
    ''' that name. The file path is tried first; an empty result selects the resource overload of
    ''' SetReportOptions, whose argument order differs.
    ''' </summary>
    Friend Sub ShowReport(ByVal reportName As String, ByVal ds As DataSet, ByVal subReportCallback As Microsoft.Reporting.WinForms.SubreportProcessingEventHandler)

        Try
            Dim datasources As New List(Of Microsoft.Reporting.WinForms.ReportDataSource)
            datasources.Add(New Microsoft.Reporting.WinForms.ReportDataSource(ds.Tables(0).TableName, ds.Tables(0)))

            'The report name is the name of an embedded resource.
            Using frm As New frmReport
                Dim fileBasedReportName As String = GetFileBasedReportName(reportName)
                If Not String.IsNullOrEmpty(fileBasedReportName) Then
                    frm.SetReportOptions(datasources, subReportCallback, fileBasedReportName)
                Else
                    frm.SetReportOptions(GetResourceName(reportName), datasources, subReportCallback)
                End If
                frm.ShowDialog()
            End Using

        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns a full path only when ReportsPath is set and the combined file exists, and Nothing
    ''' otherwise. A failure reading the settings is swallowed and leaves retValue as Nothing;
    ''' File.Exists(Nothing) is False, so the caller then uses the embedded resource.
    ''' </summary>
    Private Function GetFileBasedReportName(ByVal reportName As String) As String
        If Not String.IsNullOrEmpty(reportName) Then
            Dim retValue As String = Nothing
            Try
                Dim appSettings As Settings = Settings.GetSettings(_connectionString)
                If Not IsNothing(appSettings) AndAlso Not String.IsNullOrEmpty(appSettings.ReportsPath) Then
                    retValue = appSettings.ReportsPath
                End If
            Catch ex As Exception

            End Try
            Try
                If Not String.IsNullOrEmpty(retValue) Then
                    retValue = Path.Combine(retValue, reportName)
                End If
                If IO.File.Exists(retValue) Then
                    Return retValue
                End If
            Catch ex As Exception
                Return Nothing
            End Try
        End If
        Return Nothing

    End Function

    Friend Shared Sub ShowDynamicReport(ByVal ds As DataSet, ByVal fieldInfoList As List(Of Rdl.RdlFieldInfo), _
        ByVal headingText As String)

        Try
            frmMain.Cursor = Cursors.WaitCursor

            Dim datasources As New List(Of Microsoft.Reporting.WinForms.ReportDataSource)
            ' The source is named MyData rather than after the table, so the generated definition
            ' has to refer to that name.
            datasources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("MyData", ds.Tables(0)))

            'generate the report XML 
            Dim reportXML As String = GetDynamicReportXML(ds, fieldInfoList, headingText)

            'We will give the viewer form the XML definition in hopes that it doesn't need to use a file.
            Using frm As New frmReport
                ' The wait cursor covers XML generation and is reset before the modal dialog
                ' opens. It is reset again in Catch so an exception doesn't leave it set.
                frmMain.Cursor = Cursors.Default
                frm.SetXMLReportOptions(reportXML, datasources)
                frm.ShowDialog()
            End Using
        Catch e As Exception
            frmMain.Cursor = Cursors.Default
            MsgBox(e.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Prefixes the name with frmMain's namespace; for example Sales.rdlc under namespace App
    ''' becomes App.Sales.rdlc.
    ''' </summary>
    Private Shared Function GetResourceName(ByVal reportName As String) As String
        Return GetType(frmMain).Namespace & "." & reportName
    End Function

    Private Shared Function GetReportXML(ByVal reportName As String) As String
        Dim resourceName As String = GetResourceName(reportName)
        Dim retValue As New Text.StringBuilder
        Using reportStream As Stream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(resourceName)
            Using sr As New StreamReader(reportStream, System.Text.Encoding.Unicode)
                retValue.Append(sr.ReadToEnd())
            End Using
        End Using
        Return retValue.ToString
    End Function

    Private Shared Function GetDynamicReportXML(ByVal ds As DataSet, ByVal fieldInfoList As List(Of Rdl.RdlFieldInfo), _
        ByVal headingText As String) As String
        'If fieldInfoList not provided by caller, set up default FieldInfo list
        If IsNothing(fieldInfoList) Then
            ' With no list from the caller, every column of the first table is shown.
            fieldInfoList = GetFieldInfoList(ds)
        End If

        Dim reportXML As String
        Using ms As New MemoryStream
            Dim generator As New Rdl.RdlGenerator(fieldInfoList)
            generator.HeadingText = headingText
            reportXML = generator.GetXml()
        End Using
        Return reportXML
    End Function

    Private Shared Function GetFieldInfoList(ByVal ds As DataSet) As List(Of Rdl.RdlFieldInfo)
        Dim retValue As New List(Of Rdl.RdlFieldInfo)
        Dim dt As DataTable = ds.Tables(0)
        For Each column As DataColumn In dt.Columns
            ' Adds one entry per column, in column order, passing the column name twice along with
            ' the fixed values True and 2.5.
            retValue.Add(New Rdl.RdlFieldInfo(column.ColumnName, column.ColumnName, True, 2.5D))
        Next
        Return retValue
    End Function

    Private Shared Function GetFields(ByVal ds As DataSet) As List(Of String)
        Dim retValue As New List(Of String)
        Dim dt As DataTable = ds.Tables(0)
        For Each column As DataColumn In dt.Columns
            retValue.Add(column.ColumnName)
        Next
        Return retValue
    End Function
End Class
