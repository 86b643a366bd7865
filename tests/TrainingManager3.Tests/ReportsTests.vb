Imports System.Xml

''' <summary>
''' The print jobs: the list report built from the view's visible fields, and the details reports
''' whose subreports the views fill.
''' </summary>
Public Class ReportsTests

#Region "Helpers"
    Private Shared Function Load(ByVal xml As String) As XmlDocument
        Dim doc As New XmlDocument
        doc.LoadXml(xml)
        Return doc
    End Function

    Private Shared Function Values(ByVal doc As XmlDocument, ByVal path As String) As String()
        Return doc.SelectNodes(path).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray()
    End Function
#End Region

#Region "RdlGenerator"
    <Fact>
    Public Sub Generator_KeepsLabelsWithAmpersandAndLessThan()
        Dim fields As New List(Of Rdl.RdlFieldInfo) From {
            New Rdl.RdlFieldInfo("Date Scheduled", "Date <planned> & due", True, 2.5D)}
        Dim generator As New Rdl.RdlGenerator(fields)
        generator.HeadingText = "Training & <Roles>"
        Dim doc As XmlDocument = Load(generator.GetXml())

        Assert.Equal({"Training & <Roles>", "Date <planned> & due"}, Values(doc, "//*[local-name()='Textbox' and not(starts-with(@Name,'Detail'))]/*[local-name()='Value']"))
        Assert.Equal({"Date Scheduled"}, Values(doc, "//*[local-name()='DataField']"))
        Assert.Equal({"=Fields!" & doc.SelectSingleNode("//*[local-name()='Field']/@Name").Value & ".Value"}, Values(doc, "//*[local-name()='Textbox' and starts-with(@Name,'Detail')]/*[local-name()='Value']"))
        Assert.Equal({"2.5in"}, Values(doc, "//*[local-name()='TableColumn']/*[local-name()='Width']"))
    End Sub

    <Fact>
    Public Sub Generator_WithNoFieldsWritesOnlyTheHeading()
        Dim generator As New Rdl.RdlGenerator(New List(Of Rdl.RdlFieldInfo))
        generator.HeadingText = "Employees"
        Dim doc As XmlDocument = Load(generator.GetXml())

        Assert.Equal({"MyData"}, Values(doc, "//*[local-name()='DataSet']/@Name"))
        Assert.Empty(doc.SelectNodes("//*[local-name()='Table' or local-name()='Field']").Cast(Of XmlNode))
        Assert.Equal({"Employees"}, Values(doc, "//*[local-name()='Textbox']/*[local-name()='Value']"))
    End Sub
#End Region

End Class
