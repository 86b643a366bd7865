Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Attachments and Tools > Options through the program's own classes, on databases made from the
''' template.
''' </summary>
Public Class AttachmentsTests

#Region "Helpers"
    ''' <summary>
    ''' Each call creates a new folder under the temp path with a GUID name, so files from different
    ''' tests never collide.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString)).FullName
    End Function

    ''' <summary>
    ''' Shows the report as the views do and returns the definition its window was given.
    ''' </summary>
    Private Shared Function ReportShown(ByVal ci As ConnectionInfo, ByVal reportName As String) As String
        ' ShowReport is run with a 100 ms timer that closes whichever form is last in OpenForms.
        ' When that form is the report window, the tick first records its ReportPath, or the
        ' embedded resource name if no path was set. The timer keeps the test from stalling if
        ' ShowReport waits on its window.
        Dim shown As String = Nothing
        Dim ds As New DataSet, view As New Employee(ci)
        ' The data set holds only an empty TrainingEvent table, because the test checks which
        ' definition is chosen, not what the report shows.
        ds.Tables.Add("TrainingEvent")
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       Dim frm As Form = Application.OpenForms.Cast(Of Form).LastOrDefault()
                                       If frm Is Nothing Then Return
                                       If TypeOf frm Is frmReport Then
                                           Dim report As LocalReport = frm.Controls.OfType(Of ReportViewer).Single.LocalReport
                                           shown = If(String.IsNullOrEmpty(report.ReportPath), report.ReportEmbeddedResource, report.ReportPath)
                                       End If
                                       frm.Close()
                                   End Sub
            timer.Start()
            view.Reports.ShowReport(reportName, ds, Nothing)
        End Using
        Return shown
    End Function
#End Region

    <Fact>
    Public Sub AddThenDelete_TheCopyLivesUnderTheAttachmentsFolder()
        Dim ci As ConnectionInfo = DatabaseTests.NewDatabase()
        Dim attachments As Attachments = New TrainingEvent(ci).Attachments
        Dim folder As String = NewFolder()
        attachments.AttachmentsFolder = folder
        Dim source As String = IO.Path.Combine(NewFolder(), "sign in.txt")
        IO.File.WriteAllText(source, "sheet")

        ' The file is attached to record 7 of the TrainingEvent view. The list for ID 7 under
        ' Employee stays empty, so attachments are kept per view and record.
        attachments.AddAttachment(7, ViewDataBase.ViewTypes.TrainingEvent, source)
        Dim row As DataRow = attachments.GetAttachmentList(7, ViewDataBase.ViewTypes.TrainingEvent).Tables(0).Rows.Cast(Of DataRow).Single
        Assert.Equal("sign in.txt", row("FileName"))
        Assert.Empty(attachments.GetAttachmentList(7, ViewDataBase.ViewTypes.Employee).Tables(0).Rows)
        Dim copy As String = attachments.GetAbsolutePath(CInt(row("AttachmentID")))
        ' The copy is placed at folder\TrainingEvent\7\ and keeps its original file name, space
        ' included.
        Assert.Equal(IO.Path.Combine(folder, "TrainingEvent", "7", "sign in.txt"), copy)
        Assert.Equal("sheet", IO.File.ReadAllText(copy))
        ' The same file attached twice shares one copy, which stays while a row still names it.
        attachments.AddAttachment(7, ViewDataBase.ViewTypes.TrainingEvent, source)
        ' Rows(1) is the second attachment. The file stays after this delete because the first row
        ' still names the same copy.
        attachments.DeleteAttachment(CInt(attachments.GetAttachmentList(7, ViewDataBase.ViewTypes.TrainingEvent).Tables(0).Rows(1)("AttachmentID")))
        Assert.True(IO.File.Exists(copy))

        ' Deleting the last row that names the copy removes the copy, while the source file stays.
        attachments.DeleteAttachment(CInt(row("AttachmentID")))
        Assert.False(IO.File.Exists(copy))
        Assert.True(IO.File.Exists(source))
        Assert.Empty(attachments.GetAttachmentList(7, ViewDataBase.ViewTypes.TrainingEvent).Tables(0).Rows)
        ' An attachment ID that no longer exists yields an empty path.
        Assert.Equal("", attachments.GetAbsolutePath(CInt(row("AttachmentID"))))
    End Sub

    <Fact>
    Public Sub AttachmentsFolder_UnsetOrMissingFallsBackToDocuments()
        ' Both an unset value and a folder that does not exist resolve to
        ' Documents\TrainingManager\Attachments.
        Dim fallback As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "TrainingManager", "Attachments")
        Assert.Equal(fallback, Attachments.GetAttachmentsFolder(Nothing))
        Assert.Equal(fallback, Attachments.GetAttachmentsFolder(IO.Path.Combine(NewFolder(), "gone")))
    End Sub

    <Fact>
    Public Sub Options_FoldersKeptInTheDatabase_AReportFileReplacesTheEmbeddedOne()
        Dim ci As ConnectionInfo = DatabaseTests.NewDatabase()
        Dim attachmentsFolder As String = NewFolder(), reportsFolder As String = NewFolder()
        Dim settings As Settings = Settings.GetSettings(ci.ConnectionString)
        ' The settings are saved twice, so the assertions below show that the second save replaces
        ' the first stored path.
        settings.AttachmentsPath = NewFolder()
        settings.Save()
        settings.AttachmentsPath = attachmentsFolder
        settings.ReportsPath = reportsFolder
        settings.Save()

        Dim kept As Settings = Settings.GetSettings(ci.ConnectionString)
        Assert.Equal(attachmentsFolder, kept.AttachmentsPath)
        Assert.Equal(reportsFolder, kept.ReportsPath)
        ' A new view on the same database picks up the attachments folder from the stored
        ' settings.
        Assert.Equal(attachmentsFolder, New Employee(ci).Attachments.AttachmentsFolder)

        ' With no file in the reports folder, the embedded resource is used. Once a file of that
        ' name exists there, its full path is used instead. The file holds only an empty Report
        ' element because only the choice is checked.
        Assert.Equal("Training_Manager_3.TrainingEventDetails.rdlc", ReportShown(ci, "TrainingEventDetails.rdlc"))
        Dim file As String = IO.Path.Combine(reportsFolder, "TrainingEventDetails.rdlc")
        IO.File.WriteAllText(file, "<Report/>")
        Assert.Equal(file, ReportShown(ci, "TrainingEventDetails.rdlc"))
    End Sub

End Class
