' Stand-in for LocalReport of Microsoft's ReportViewer control (Microsoft.Reporting.WinForms):
' it reads an RDL definition, binds each dataset to the data source of the same name, raises
' SubreportProcessing for every subreport of every row and lays the rows out as plain text.
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Xml

Namespace Microsoft.Reporting.WinForms

    Public Class LocalReport

#Region "Members"
        Private _definition As Byte()
        Private ReadOnly _dataSources As New ReportDataSourceCollection

        Public Event SubreportProcessing As SubreportProcessingEventHandler

        ''' <summary>
        ''' Manifest resource name of the definition, looked up in the loaded assemblies when the
        ''' report is rendered. Subreports are the resources beside it.
        ''' </summary>
        Public Property ReportEmbeddedResource As String

        ''' <summary>
        ''' Definition file; subreports are the .rdlc files in its folder.
        ''' </summary>
        Public Property ReportPath As String

        Public ReadOnly Property DataSources As ReportDataSourceCollection
            Get
                Return _dataSources
            End Get
        End Property

        ''' <summary>
        ''' The stream is read at once, so the caller may close it.
        ''' </summary>
        Public Sub LoadReportDefinition(ByVal definition As Stream)
            Using ms As New MemoryStream
                definition.CopyTo(ms)
                _definition = ms.ToArray()
            End Using
        End Sub
#End Region

#Region "Rendering"
        ''' <summary>
        ''' The report as lines of text: title, the rows with column labels and under each row its
        ''' subreports. Failures are thrown.
        ''' </summary>
        Friend Function Render() As List(Of String)
            ' Lines of text are this stub's only output; LocalReport's public Render methods take
            ' a format such as PDF or Excel and return bytes.
            Dim lines As New List(Of String)
            WriteReport(lines, Load(Nothing), _dataSources, "")
            Return lines
        End Function

        Private Function Load(ByVal subreportName As String) As XmlElement
            Dim doc As New XmlDocument
            If Not String.IsNullOrEmpty(ReportPath) Then
                doc.Load(If(subreportName Is Nothing, ReportPath, Path.Combine(Path.GetDirectoryName(ReportPath), subreportName & ".rdlc")))
            ElseIf Not String.IsNullOrEmpty(ReportEmbeddedResource) Then
                Dim name As String = ReportEmbeddedResource
                If subreportName IsNot Nothing Then
                    name = name.Substring(0, name.LastIndexOf("."c, name.LastIndexOf("."c) - 1) + 1) & subreportName & ".rdlc"
                End If
                Using s As Stream = FindResource(name)
                    doc.Load(s)
                End Using
            ElseIf _definition IsNot Nothing AndAlso subreportName Is Nothing Then
                doc.Load(New MemoryStream(_definition))
            ElseIf subreportName Is Nothing Then
                Throw New InvalidOperationException("The report definition has not been specified.")
            Else
                ' LocalReport also offers LoadSubreportDefinition for this case; this stub has no
                ' such method, so a definition loaded from a stream cannot carry subreports.
                Throw New InvalidOperationException("The definition of the subreport '" & subreportName & "' could not be found.")
            End If
            Return doc.DocumentElement
        End Function

        Private Shared Function FindResource(ByVal name As String) As Stream
            For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If Not asm.IsDynamic Then
                    Dim s As Stream = asm.GetManifestResourceStream(name)
                    If s IsNot Nothing Then Return s
                End If
            Next
            Throw New FileNotFoundException("The report definition '" & name & "' is not an embedded resource.")
        End Function

        Private Sub WriteReport(ByVal lines As List(Of String), ByVal report As XmlElement, ByVal sources As ReportDataSourceCollection, ByVal indent As String)
            For Each textbox As XmlElement In Nodes(report, "Body/ReportItems/Textbox")
                lines.Add(indent & Display(Evaluate(Text(textbox, "Value"), Nothing, Nothing)))
            Next

            ' Every dataset needs its data source; the rows shown are those of the first one.
            Dim table As DataTable = Nothing
            Dim tableName As String = Nothing
            Dim fields As New Dictionary(Of String, String)
            For Each dataSet As XmlElement In Nodes(report, "DataSets/DataSet")
                Dim name As String = dataSet.GetAttribute("Name")
                Dim source As ReportDataSource = sources.Find(name)
                If source Is Nothing OrElse Not TypeOf source.Value Is DataTable Then
                    Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & name & "'.")
                End If
                If table Is Nothing Then
                    table = DirectCast(source.Value, DataTable)
                    tableName = name
                    For Each field As XmlElement In Nodes(dataSet, "Fields/Field")
                        fields(field.GetAttribute("Name")) = Text(field, "DataField")
                    Next
                End If
            Next
            If table Is Nothing Then Return

            ' Columns: those of a table on the dataset, else every column of the data.
            Dim labels As New List(Of String)
            Dim values As New List(Of Func(Of DataRow, Object))
            ' One table is laid out, the first one bound to the first dataset; LocalReport renders
            ' every data region of the body, lists, matrices and charts included.
            Dim region As XmlElement = Nodes(report, "Body//Table").FirstOrDefault(Function(t) Text(t, "DataSetName") = tableName)
            If region IsNot Nothing Then
                For Each header As XmlElement In Nodes(region, "Header//Textbox")
                    labels.Add(Display(Evaluate(Text(header, "Value"), Nothing, Nothing)))
                Next
                For Each detail As XmlElement In Nodes(region, "Details//Textbox")
                    Dim expression As String = Text(detail, "Value")
                    values.Add(Function(row) Evaluate(expression, row, fields))
                Next
            Else
                ' Listing every column when no table shows the dataset has no counterpart in
                ' LocalReport, where a dataset with no data region shows no rows.
                For Each column As DataColumn In table.Columns
                    Dim c As DataColumn = column
                    labels.Add(c.ColumnName)
                    values.Add(Function(row) row(c))
                Next
            End If
            While labels.Count < values.Count
                labels.Add("")
            End While

            Dim cells As New List(Of String())
            For Each row As DataRow In table.Rows
                Dim r As DataRow = row
                cells.Add(values.Select(Function(v) Display(v(r))).ToArray())
            Next
            Dim widths(values.Count - 1) As Integer
            For i As Integer = 0 To values.Count - 1
                widths(i) = labels(i).Length
                For Each c As String() In cells
                    widths(i) = Math.Max(widths(i), c(i).Length)
                Next
            Next

            ' Each subreport of the body, wherever it sits, is repeated under every row here; in
            ' LocalReport one placed outside a data region is processed once.
            Dim items As List(Of XmlElement) = Nodes(report, "Body//Subreport")
            Dim subreports As List(Of XmlElement) = items.ConvertAll(Function(item) Load(Text(item, "ReportName")))
            lines.Add(indent & Pad(labels.Take(values.Count), widths))
            For i As Integer = 0 To table.Rows.Count - 1
                lines.Add(indent & Pad(cells(i), widths))
                For k As Integer = 0 To items.Count - 1
                    WriteSubreport(lines, items(k), subreports(k), table.Rows(i), fields, indent & "    ")
                Next
                If items.Count > 0 Then lines.Add("")
            Next
        End Sub

        ''' <summary>
        ''' Passes the subreport's parameters, evaluated on the row, to the SubreportProcessing
        ''' handlers and shows the data they add.
        ''' </summary>
        Private Sub WriteSubreport(ByVal lines As List(Of String), ByVal item As XmlElement, ByVal report As XmlElement, ByVal row As DataRow, ByVal fields As Dictionary(Of String, String), ByVal indent As String)
            Dim name As String = Text(item, "ReportName")
            Dim parameters As New ReportParameterInfoCollection
            For Each declared As XmlElement In Nodes(report, "ReportParameters/ReportParameter")
                Dim parameterName As String = declared.GetAttribute("Name")
                Dim values As New List(Of String)
                For Each passed As XmlElement In Nodes(item, "Parameters/Parameter")
                    If passed.GetAttribute("Name") = parameterName Then
                        Dim value As Object = Evaluate(Text(passed, "Value"), row, fields)
                        values.Add(If(IsNothing(value) OrElse IsDBNull(value), Nothing, Convert.ToString(value, CultureInfo.InvariantCulture)))
                    End If
                Next
                Dim type As String = Text(declared, "DataType")
                parameters.Add(New ReportParameterInfo(parameterName, CType([Enum].Parse(GetType(ParameterDataType), If(type = "", "String", type), True), ParameterDataType), values))
            Next
            Dim dataSetNames As List(Of String) = Nodes(report, "DataSets/DataSet").Select(Function(d) d.GetAttribute("Name")).ToList()

            Dim e As New SubreportProcessingEventArgs(name, parameters, dataSetNames)
            RaiseEvent SubreportProcessing(Me, e)
            If dataSetNames.All(Function(n) e.DataSources.Find(n) IsNot Nothing) Then
                WriteReport(lines, report, e.DataSources, indent)
            Else
                lines.Add(indent & "(subreport " & name & ": no data)")
            End If
        End Sub
#End Region

#Region "Helpers"
        ''' <summary>
        ''' Handles =Fields!Name.Value, ="text" and plain text; other expressions are refused.
        ''' </summary>
        Private Shared Function Evaluate(ByVal expression As String, ByVal row As DataRow, ByVal fields As Dictionary(Of String, String)) As Object
            ' Only these three forms are handled; LocalReport evaluates any Visual Basic
            ' expression, aggregates and functions included, where this stub throws
            ' NotSupportedException.
            Dim m As Match = Regex.Match(expression, "^=\s*Fields!(\w+)\.Value\s*$")
            If m.Success Then
                If row Is Nothing Then Return Nothing
                If Not fields.ContainsKey(m.Groups(1).Value) Then Throw New InvalidOperationException("The field '" & m.Groups(1).Value & "' is not defined in the dataset.")
                Return row(fields(m.Groups(1).Value))
            End If
            m = Regex.Match(expression, "^=\s*""(.*)""\s*$", RegexOptions.Singleline)
            If m.Success Then Return m.Groups(1).Value.Replace("""""", """")
            If expression.StartsWith("=") Then Throw New NotSupportedException("The expression '" & expression & "' is not supported.")
            Return expression
        End Function

        Private Shared Function Display(ByVal value As Object) As String
            If TypeOf value Is Date AndAlso DirectCast(value, Date).TimeOfDay = TimeSpan.Zero Then
                Return DirectCast(value, Date).ToShortDateString()
            End If
            Return Convert.ToString(value).Replace(vbCr, "").Replace(vbLf, " ")
        End Function

        Private Shared Function Pad(ByVal cells As IEnumerable(Of String), ByVal widths As Integer()) As String
            Return String.Join("  ", cells.Select(Function(c, i) c.PadRight(widths(i)))).TrimEnd()
        End Function

        ''' <summary>
        ''' Elements on a path of local names ("" between slashes: any depth), so the 2005 and
        ''' 2008 namespaces both match.
        ''' </summary>
        Private Shared Function Nodes(ByVal node As XmlNode, ByVal path As String) As List(Of XmlElement)
            Dim xpath As String = String.Join("/", path.Split("/"c).Select(Function(p) If(p = "", "", "*[local-name()='" & p & "']")))
            Return node.SelectNodes(xpath).Cast(Of XmlElement)().ToList()
        End Function

        Private Shared Function Text(ByVal node As XmlNode, ByVal path As String) As String
            Dim found As List(Of XmlElement) = Nodes(node, path)
            Return If(found.Count = 0, "", found(0).InnerText)
        End Function
#End Region

    End Class

End Namespace
