Imports System.Windows.Forms

''' <summary>
''' The program's own controls as the main window joins them: the Training view with its panel
''' selector, header strip, options and attachments panel, on a database made from the template.
''' </summary>
Public Class ControlsTests

#Region "Helpers"
    ''' <summary>Training T1 (in role R1, with a custom keyword field Level = "Basic") and T2.</summary>
    Private Shared Function NewDatabase(ByRef t1 As Integer) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".tm3")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "new_TrainingManagerMDB"), path)
        Dim ci As New ConnectionInfo(path)
        Dim t As New Training(ci), r As New Role(ci)
        Dim level As String = t.AddCustomField("Level", Customization.FieldType.ComboBox)
        Dim row As DataRow = t.GetRecord(0).Tables(0).NewRow
        row("TrainingName") = "T1"
        row(level) = "Basic"
        t1 = t.Insert(row)
        row = t.GetRecord(0).Tables(0).NewRow
        row("TrainingName") = "T2"
        t.Insert(row)
        row = r.GetRecord(0).Tables(0).NewRow
        row("RoleName") = "R1"
        r.AddTrainingToRole(r.Insert(row), t1)
        Dim fieldID As Integer = t.Customization.GetFieldID(level, ViewDataBase.ViewTypes.Training)
        t.Keywords.InsertKeyword(fieldID, "Basic")
        t.Keywords.InsertKeyword(fieldID, "Advanced")
        Return path
    End Function

    ''' <summary>
    ''' The main window on this thread with the database open and the Training view chosen. The first
    ''' time it starts as the program does: the saved database is reopened and the trial continued.
    ''' </summary>
    Private Shared Function MainWindow(ByVal path As String) As frmMain
        Dim main As frmMain = Training_Manager_3.My.MyProject.Forms.frmMain
        If main.Visible Then
            main.OpenDatabase(path)
        Else
            Training_Manager_3.My.Settings.DatabasePath = path
            AddHandler Application.Idle, AddressOf ContinueTrial
            main.Show()
            RemoveHandler Application.Idle, AddressOf ContinueTrial
        End If
        main.SetView(ViewDataBase.ViewTypes.Training)
        Return main
    End Function

    Private Shared Sub ContinueTrial(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frmActivationRequired Then f.DialogResult = DialogResult.Cancel
        Next
    End Sub

    Private Shared Function Listed(ByVal bs As BindingSource, ByVal column As String) As String
        Return String.Join(",", bs.List.Cast(Of DataRowView).Select(Function(r) r(column).ToString))
    End Function
#End Region

    <Fact>
    Public Sub SelectorHome_ShowsTheDetailsPanel()
        Dim t1 As Integer
        Dim v As TrainingView = MainWindow(NewDatabase(t1)).TrainingView1

        v.navBtnRoles.PerformClick()
        Assert.Equal(0, v.panelDetails.Controls.GetChildIndex(v.TrainingRolesInfoPanel1))

        v.InfoPanelSelector1.Items(0).PerformClick()
        Assert.Equal(0, v.panelDetails.Controls.GetChildIndex(v.TrainingDetailsInfoPanel1))
        Assert.True(v.navBtnDetails.Checked)
        Assert.False(v.navBtnRoles.Checked)
        Assert.Equal("Details for T1", v.TrainingDetailsInfoPanel1.InfoPanelHeadingControl1.HeadingText)
    End Sub

    <Fact>
    Public Sub TrainingOptions_ForRole_ListsThatRolesTrainingUnderItsTitle()
        Dim t1 As Integer
        Dim main As frmMain = MainWindow(NewDatabase(t1))
        Dim options As TrainingViewOptions = main.NavBar1.ViewOptionsTraining1
        Assert.Equal("T1,T2", Listed(main.TrainingView1.ViewBindingSource, "TrainingName"))

        options.optionForRole.Checked = True
        Assert.Equal("Training for role: R1", main.TrainingView1.HeaderToolStrip1.HeadingText)
        Assert.Equal("T1", Listed(main.TrainingView1.ViewBindingSource, "TrainingName"))
        options.optionAll.Checked = True
    End Sub

    <Fact>
    Public Sub AttachmentsPanel_ListsTheRecordsAttachments()
        Dim t1 As Integer
        Dim v As TrainingView = MainWindow(NewDatabase(t1)).TrainingView1
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".txt")
        IO.File.WriteAllText(file, "certificate")
        v.GetViewDataBase.Attachments.AddAttachment(t1, ViewDataBase.ViewTypes.Training, file)

        v.navBtnAttachments.PerformClick()
        Assert.Equal("Attachments for T1", v.AttachmentsInfoPanel1.InfoPanelHeadingControl1.HeadingText)
        Assert.Equal(IO.Path.GetFileName(file), Listed(v.AttachmentsInfoPanel1.bsAttachments, "FileName"))
        v.InfoPanelSelector1.Items(0).PerformClick()
    End Sub

    <Fact>
    Public Sub KeywordCombo_ListsTheFieldsKeywordsAndShowsTheRecordsValue()
        Dim t1 As Integer
        Dim v As TrainingView = MainWindow(NewDatabase(t1)).TrainingView1
        Dim combo As hgComboBox = v.TrainingDetailsInfoPanel1.TableLayoutPanel1.Controls.OfType(Of hgComboBox).Single
        Assert.Equal({"Basic", "Advanced"}, combo.ComboBox1.Items.Cast(Of String))
        Assert.Equal("Basic", combo.ComboBox1.Text)
    End Sub

End Class
