Imports System.Globalization
Imports System.Text
Imports System.Xml

Namespace Rdl
    ''' <summary>
    ''' One column of a generated report: the data column it shows, its header text and its width
    ''' in inches.
    ''' </summary>
    Public Class RdlFieldInfo
        Public ReadOnly ColumnName As String
        Public ReadOnly Label As String
        Public ReadOnly Visible As Boolean
        Public ReadOnly WidthInches As Decimal

        Public Sub New(ByVal columnName As String, ByVal label As String, ByVal visible As Boolean, ByVal widthInches As Decimal)
            Me.ColumnName = columnName
            ' An empty or missing label falls back to the column name, so ("Start Date", "", True,
            ' 1.5D) gives the header text "Start Date".
            Me.Label = If(String.IsNullOrEmpty(label), columnName, label)
            Me.Visible = visible
            Me.WidthInches = widthInches
        End Sub
    End Class

    ''' <summary>
    ''' Writes an RDL 2005 report definition that lists the rows of the dataset MyData in a table,
    ''' one column per visible field, under a heading.
    ''' </summary>
    Public Class RdlGenerator
        Private Const RdlNamespace As String = "http://schemas.microsoft.com/sqlserver/reporting/2005/01/reportdefinition"
        Private ReadOnly _fields As List(Of RdlFieldInfo)
        Public HeadingText As String

        Public Sub New(ByVal fields As List(Of RdlFieldInfo))
            ' Only visible fields are kept, in their given order; hidden ones never reach GetXml.
            _fields = fields.FindAll(Function(f) f.Visible)
        End Sub

        ''' <summary>
        ''' The XML has no encoding declaration other than utf-16, so the caller may pass it on as
        ''' UTF-16 bytes. With no fields there is no table, only the heading.
        ''' </summary>
        Public Function GetXml() As String
            Dim names As New List(Of String)
            For Each field As RdlFieldInfo In _fields
                ' RDL field names must be identifiers. Every character other than an ASCII letter,
                ' digit or underscore becomes an underscore, and a name that does not start with a
                ' letter gets an F in front: "Start Date" gives Start_Date, "2nd" gives F2nd and
                ' "" gives F.
                Dim name As String = System.Text.RegularExpressions.Regex.Replace(field.ColumnName, "[^A-Za-z0-9_]", "_")
                If name = "" OrElse Not Char.IsLetter(name(0)) Then name = "F" & name
                Dim unique As String = name
                Dim n As Integer = 1
                ' Cleaning can make two names equal, so later ones get suffixes from _2 up: "A B"
                ' and "A-B" give A_B and A_B_2. names(i) stays paired with _fields(i), which the
                ' Field loop and the Details row rely on.
                While names.Contains(unique)
                    n += 1
                    unique = name & "_" & n
                End While
                names.Add(unique)
            Next
            Dim width As Decimal = 0
            For Each field As RdlFieldInfo In _fields
                width += field.WidthInches
            Next
            ' The report is as wide as its columns together, but never narrower than 6.5 inches:
            ' three 1.5-inch columns add up to 4.5, so the width is 6.5. The heading textbox gets
            ' the same width.
            width = Math.Max(width, 6.5D)

            Dim sb As New StringBuilder
            Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.Indent = True})
                ' Only the root is given the namespace. Child elements are written with no
                ' namespace of their own, so they fall in this default namespace.
                w.WriteStartElement("Report", RdlNamespace)
                w.WriteStartElement("DataSources")
                w.WriteStartElement("DataSource")
                ' The data source has an empty connect string and the query below has empty
                ' CommandText, so the definition holds no query of its own.
                w.WriteAttributeString("Name", "DummyDataSource")
                w.WriteStartElement("ConnectionProperties")
                w.WriteElementString("DataProvider", "SQL")
                w.WriteElementString("ConnectString", "")
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndElement()

                w.WriteStartElement("DataSets")
                w.WriteStartElement("DataSet")
                w.WriteAttributeString("Name", "MyData")
                ' The Fields element is written only when there are fields. The end tag below uses
                ' the same test so that start and end tags stay balanced.
                If _fields.Count > 0 Then w.WriteStartElement("Fields")
                For i As Integer = 0 To _fields.Count - 1
                    w.WriteStartElement("Field")
                    w.WriteAttributeString("Name", names(i))
                    w.WriteElementString("DataField", _fields(i).ColumnName)
                    w.WriteEndElement()
                Next
                If _fields.Count > 0 Then w.WriteEndElement()
                w.WriteStartElement("Query")
                w.WriteElementString("DataSourceName", "DummyDataSource")
                w.WriteElementString("CommandText", "")
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndElement()

                w.WriteStartElement("Body")
                w.WriteStartElement("ReportItems")
                ' The heading sits at 0in and is 0.3in high. The table starts at 0.4in, below it.
                WriteTextbox(w, "Heading", HeadingText, "0in", Inches(width))
                If _fields.Count > 0 Then
                    w.WriteStartElement("Table")
                    w.WriteAttributeString("Name", "Table1")
                    w.WriteElementString("DataSetName", "MyData")
                    w.WriteElementString("Top", "0.4in")
                    w.WriteStartElement("TableColumns")
                    For Each field As RdlFieldInfo In _fields
                        w.WriteStartElement("TableColumn")
                        ' One column per field, in the same order as the Header and Details cells
                        ' written next.
                        w.WriteElementString("Width", Inches(field.WidthInches))
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                    WriteRow(w, "Header", "Header", _fields.ConvertAll(Function(f) f.Label))
                    ' Detail cells refer to the cleaned names, for example
                    ' =Fields!Start_Date.Value. The raw column name appears only in DataField.
                    WriteRow(w, "Details", "Detail", names.ConvertAll(Function(f) "=Fields!" & f & ".Value"))
                    w.WriteEndElement()
                End If
                w.WriteEndElement()
                w.WriteElementString("Height", "1in")
                w.WriteEndElement()
                w.WriteElementString("Width", Inches(width))
                w.WriteEndElement()
            End Using
            ' The Using block has ended by now, which disposes the writer and flushes it into sb;
            ' reading sb any earlier could give incomplete XML.
            Return sb.ToString()
        End Function

        Private Shared Function Inches(ByVal value As Decimal) As String
            ' The invariant culture keeps the decimal point, so 1.5 is written as 1.5in even where
            ' the current culture uses a comma.
            Return value.ToString(CultureInfo.InvariantCulture) & "in"
        End Function

        Private Shared Sub WriteRow(ByVal w As XmlWriter, ByVal section As String, ByVal prefix As String, ByVal values As List(Of String))
            w.WriteStartElement(section)
            w.WriteStartElement("TableRows")
            w.WriteStartElement("TableRow")
            w.WriteStartElement("TableCells")
            For i As Integer = 0 To values.Count - 1
                w.WriteStartElement("TableCell")
                w.WriteStartElement("ReportItems")
                ' Cells are named from the prefix and a 1-based index (Header1, Header2,
                ' Detail1...), so they do not clash with each other or with Heading. Passing
                ' Nothing for top leaves out Top, Width and Height, and the table column sizes the
                ' cell.
                WriteTextbox(w, prefix & (i + 1), values(i), Nothing, Nothing)
                w.WriteEndElement()
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteElementString("Height", "0.25in")
            w.WriteEndElement()
            w.WriteEndElement()
            w.WriteEndElement()
        End Sub

        Private Shared Sub WriteTextbox(ByVal w As XmlWriter, ByVal name As String, ByVal value As String, ByVal top As String, ByVal width As String)
            w.WriteStartElement("Textbox")
            w.WriteAttributeString("Name", name)
            ' Width is written only together with Top, so a caller that passes top must also pass
            ' width.
            If top IsNot Nothing Then
                w.WriteElementString("Top", top)
                w.WriteElementString("Width", width)
                w.WriteElementString("Height", "0.3in")
            End If
            ' A null value writes an empty Value, so an unset HeadingText gives an empty heading
            ' rather than an error.
            w.WriteElementString("Value", If(value, ""))
            w.WriteEndElement()
        End Sub
    End Class
End Namespace
