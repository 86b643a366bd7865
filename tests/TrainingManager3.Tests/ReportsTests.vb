Imports System.Windows.Forms
Imports System.Xml

''' <summary>
''' The print jobs: the list report built from the view's visible fields, and the details reports
''' whose subreports the views fill.
''' </summary>
Public Class ReportsTests

#Region "Helpers"
    ''' <summary>
    ''' Ann holds T1, which role R1 requires; she is in R1 and attends event E1. Bob has nothing.
    ''' </summary>
    Private Shared ReadOnly Seeded As New Lazy(Of String)(
        Function()
            ' Runs once per run and returns the file path, which Main hands to OpenDatabase. The
            ' ampersand in the name checks that reports escape it.
            Dim ci As ConnectionInfo = DatabaseTests.NewDatabase()
            Dim e As New Employee(ci), t As New Training(ci), r As New Role(ci), te As New TrainingEvent(ci)
            Dim ann As Integer = DatabaseTests.Add(e, "EmployeeName", "Ann & Co", "EmployeeEmail", "ann@example.org")
            DatabaseTests.Add(e, "EmployeeName", "Bob")
            Dim t1 As Integer = DatabaseTests.Add(t, "TrainingName", "T1", "ExpiresInDays", 365)
            Dim r1 As Integer = DatabaseTests.Add(r, "RoleName", "R1")
            r.AddTrainingToRole(r1, t1)
            r.AddEmployeeToRole(r1, ann)
            e.AddTraining(ann, t1, #1/2/2020#, #1/2/2021#, "")
            Dim e1 As Integer = DatabaseTests.Add(te, "TrainingID", t1, "TrainingEventName", "E1", "TrainingEventDate", #3/4/2020#)
            Dim attendees As DataSet = te.GetEmployees(e1)
            attendees.Tables(0).Rows.Add(ann, "Ann & Co")
            te.UpdateEmployees(e1, attendees)
            Return ci.DatabasePath
        End Function)

    ''' <summary>
    ''' This thread's main window, loaded, with the seeded database open.
    ''' </summary>
    Private Shared Function Main() As frmMain
        ' The default instance from My.Forms is per thread. The Employee check makes OnLoad and
        ' OpenDatabase run only the first time, and later tests reuse the loaded form.
        Dim frm As frmMain = Training_Manager_3.My.MyProject.Forms.frmMain
        If frm.Employee Is Nothing Then
            ' OnLoad is protected, so it is called through reflection. This loads the form without
            ' showing it.
            GetType(Form).GetMethod("OnLoad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
            frm.OpenDatabase(Seeded.Value)
        End If
        Return frm
    End Function

    ''' <summary>
    ''' Runs a print job and returns the text of the report window it opens, which is then closed.
    ''' </summary>
    Private Shared Function Preview(ByVal print As Action) As String
        ' text is only set inside the Tick handler, so the result depends on the timer firing
        ' while print is still running. If no report window appears, Nothing is returned.
        Dim text As String = Nothing
        Dim ticks As Integer = 0
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim frm As Form = Application.OpenForms.OfType(Of frmReport).FirstOrDefault()
                                       ticks += 1
                                       ' After 50 ticks, about five seconds, the last open form is
                                       ' closed on every tick until a report shows.
                                       If frm Is Nothing AndAlso ticks > 50 Then
                                           ' No report came up: close whatever did, such as a message box.
                                           Application.OpenForms.Cast(Of Form).LastOrDefault()?.Close()
                                       End If
                                       If frm Is Nothing Then Return
                                       ' Under Xvfb with no window manager Mono never activates a window.
                                       GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {EventArgs.Empty})
                                       ' The report text is read from the first child of the
                                       ' window's first control.
                                       text = frm.Controls(0).Controls(0).Text
                                       frm.Close()
                                   End Sub
            timer.Start()
            print()
        End Using
        Return text
    End Function

    Private Shared Function Load(ByVal xml As String) As XmlDocument
        Dim doc As New XmlDocument
        doc.LoadXml(xml)
        Return doc
    End Function

    Private Shared Function Values(ByVal doc As XmlDocument, ByVal path As String) As String()
        Return doc.SelectNodes(path).Cast(Of XmlNode).Select(Function(n) n.InnerText).ToArray()
    End Function
#End Region

#Region "Print jobs"
    <Fact>
    Public Sub PreviewList_ShowsTheVisibleFieldsUnderTheViewTitle()
        Dim view As EmployeeView = Main().EmployeeView1
        Dim lines() As String = Preview(Sub() view.PrintList(True, "", SortOrder.None)).Split({vbCrLf, vbLf}, StringSplitOptions.None)
        Assert.Equal(view.ViewOptions.ViewTitle, lines(0))
        Assert.StartsWith("Employee Name", lines(1))
        Assert.Contains("Email", lines(1))
        Assert.StartsWith("Ann & Co", lines(2))
        Assert.StartsWith("Bob", lines(3))
    End Sub

    <Fact>
    Public Sub PreviewDetails_CurrentRecordWithItsRolesAndTraining()
        ' True as the second argument prints only the current record, Ann. Bob must be absent, and
        ' "no data" must not appear where subreports are.
        Dim text As String = Preview(Sub() Main().EmployeeView1.PrintDetails(True, True))
        Assert.Contains("Ann & Co", text)
        Assert.DoesNotContain("Bob", text)
        Assert.Contains("R1", text)
        Assert.Contains("T1", text)
        Assert.DoesNotContain("no data", text)
    End Sub

    <Fact>
    Public Sub PreviewDetailsAll_SubreportsFilledByEachViewsCallback()
        Dim frm As frmMain = Main()
        ' False prints all records. Each view's subreports must be filled with Ann's linked rows.
        Dim role As String = Preview(Sub() frm.RoleView1.PrintDetails(True, False))
        Dim training As String = Preview(Sub() frm.TrainingView1.PrintDetails(True, False))
        Dim trainingEvent As String = Preview(Sub() frm.TrainingEventView1.PrintDetails(True, False))
        Assert.Contains("Ann & Co", role)
        Assert.Contains("T1", role)
        Assert.Contains("Ann & Co", training)
        Assert.Contains("R1", training)
        Assert.Contains("Ann & Co", trainingEvent)
    End Sub
#End Region

#Region "RdlGenerator"
    <Fact>
    Public Sub Generator_KeepsLabelsWithAmpersandAndLessThan()
        Dim fields As New List(Of Rdl.RdlFieldInfo) From {
            New Rdl.RdlFieldInfo("Date Scheduled", "Date <planned> & due", True, 2.5D)}
        Dim generator As New Rdl.RdlGenerator(fields)
        generator.HeadingText = "Training & <Roles>"
        Dim doc As XmlDocument = Load(generator.GetXml())

        ' After the XML is parsed, the heading and the label come back unchanged, which shows the
        ' generator escaped & and <.
        Assert.Equal({"Training & <Roles>", "Date <planned> & due"}, Values(doc, "//*[local-name()='Textbox' and not(starts-with(@Name,'Detail'))]/*[local-name()='Value']"))
        Assert.Equal({"Date Scheduled"}, Values(doc, "//*[local-name()='DataField']"))
        ' The field name in the report is read from the document rather than predicted, because it
        ' need not match the label "Date Scheduled". The Detail box must refer to that name.
        Assert.Equal({"=Fields!" & doc.SelectSingleNode("//*[local-name()='Field']/@Name").Value & ".Value"}, Values(doc, "//*[local-name()='Textbox' and starts-with(@Name,'Detail')]/*[local-name()='Value']"))
        ' A width of 2.5 is written in inches.
        Assert.Equal({"2.5in"}, Values(doc, "//*[local-name()='TableColumn']/*[local-name()='Width']"))
    End Sub

    <Fact>
    Public Sub Generator_WithNoFieldsWritesOnlyTheHeading()
        Dim generator As New Rdl.RdlGenerator(New List(Of Rdl.RdlFieldInfo))
        generator.HeadingText = "Employees"
        Dim doc As XmlDocument = Load(generator.GetXml())

        ' Even with no fields, the data set named MyData is written. The heading is the only text
        ' box, and there is no table.
        Assert.Equal({"MyData"}, Values(doc, "//*[local-name()='DataSet']/@Name"))
        Assert.Empty(doc.SelectNodes("//*[local-name()='Table' or local-name()='Field']").Cast(Of XmlNode))
        Assert.Equal({"Employees"}, Values(doc, "//*[local-name()='Textbox']/*[local-name()='Value']"))
    End Sub
#End Region

End Class
