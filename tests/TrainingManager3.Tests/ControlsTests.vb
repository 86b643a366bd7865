Imports System.Windows.Forms

' Mono's WinForms is not safe on parallel threads, and the start path reads the shared trial settings.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's own controls as the main window joins them: the Training view with its panel
''' selector, header strip, options, attachments panel and keyword combo, on a database made from
''' the template.
''' </summary>
Public Class ControlsTests
    Implements IDisposable

#Region "Helpers"
    ''' <summary>Training T1 (in role R1, custom keyword field Level = "Basic") and T2.</summary>
    Private Shared Function NewDatabase(ByRef t1 As Integer) As String
        ' Builds the database. AddCustomField returns the generated column name for the label
        ' "Level". T1 gets "Basic" in that column and joins role R1. The keywords are inserted as
        ' Basic then Advanced, the order the combo tests expect.
        Dim ci As ConnectionInfo = DatabaseTests.NewDatabase()
        Dim t As New Training(ci), r As New Role(ci)
        Dim level As String = t.AddCustomField("Level", Customization.FieldType.ComboBox)
        t1 = DatabaseTests.Add(t, "TrainingName", "T1", level, "Basic")
        DatabaseTests.Add(t, "TrainingName", "T2")
        r.AddTrainingToRole(DatabaseTests.Add(r, "RoleName", "R1"), t1)
        Dim fieldID As Integer = t.Customization.GetFieldID(level, ViewDataBase.ViewTypes.Training)
        t.Keywords.InsertKeyword(fieldID, "Basic")
        t.Keywords.InsertKeyword(fieldID, "Advanced")
        Return ci.DatabasePath
    End Function

    ''' <summary>
    ''' xUnit makes a new instance for each test, and field initializers run before the constructor
    ''' body. So the first date is saved before the constructor overwrites it, and each test gets
    ''' its own database.
    ''' </summary>
    Private ReadOnly _firstDate As Date = Training_Manager_3.My.Settings.FirstDate
    Private _t1 As Integer
    ''' <summary>
    ''' NewDatabase fills _t1 through its ByRef parameter. _t1 is declared above, so this
    ''' initializer sets it.
    ''' </summary>
    Private ReadOnly _path As String = NewDatabase(_t1)
    Private ReadOnly _main As frmMain

    ''' <summary>
    ''' Each test starts the main window as the program does, on a trial that is still running: the
    ''' saved database is reopened and the trial continued. It shows the Training view.
    ''' </summary>
    Public Sub New()
        ' Today as the first date puts the trial on its first day. The database path setting makes
        ' the main window open this test's file.
        Training_Manager_3.My.Settings.FirstDate = Now.Date
        Training_Manager_3.My.Settings.DatabasePath = _path
        _main = Training_Manager_3.My.MyProject.Forms.frmMain
        ' Show runs with an Idle handler that cancels any visible activation dialog, so the start
        ' does not stall on that prompt.
        Answering(Of frmActivationRequired)(Sub(f) f.DialogResult = DialogResult.Cancel, AddressOf _main.Show)
        _main.SetView(ViewDataBase.ViewTypes.Training)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes the window, restores the saved first date and deletes the database file made for
        ' this test.
        _main.Close()
        Training_Manager_3.My.Settings.FirstDate = _firstDate
        IO.File.Delete(_path)
    End Sub

    ''' <summary>Runs open and answers each dialog of type T that it shows.</summary>
    Private Shared Sub Answering(Of T As Form)(ByVal answer As Action(Of T), ByVal open As Action)
        ' On each idle pass, every visible form of type T gets the answer. ToList copies the forms
        ' first, because an answer may close a form and change OpenForms during the loop.
        Dim handler As EventHandler = Sub(sender, e)
                                          For Each f As T In Application.OpenForms.OfType(Of T).Where(Function(x) x.Visible).ToList
                                              answer(f)
                                          Next
                                      End Sub
        AddHandler Application.Idle, handler
        Try
            open()
        Finally
            ' The handler is removed in Finally, so later idle passes in other code are not
            ' answered.
            RemoveHandler Application.Idle, handler
        End Try
    End Sub

    Private Shared Function Listed(ByVal bs As BindingSource, ByVal column As String) As String
        ' Joins the column from each row in the binding source's current list, for example
        ' "T1,T2".
        Return String.Join(",", bs.List.Cast(Of DataRowView).Select(Function(r) r(column).ToString))
    End Function

    Private Shared Function KeywordCombo(ByVal v As TrainingView) As hgComboBox
        ' Single fails unless the details layout holds exactly one hgComboBox, the one for the
        ' Level field.
        Return v.TrainingDetailsInfoPanel1.TableLayoutPanel1.Controls.OfType(Of hgComboBox).Single
    End Function
#End Region

    <Fact>
    Public Sub SelectorHome_ShowsTheDetailsPanel()
        Dim v As TrainingView = _main.TrainingView1

        ' Moving to the roles panel first gives the home button a panel to switch away from. Child
        ' index 0 is the panel in front.
        v.navBtnRoles.PerformClick()
        Assert.Equal(0, v.panelDetails.Controls.GetChildIndex(v.TrainingRolesInfoPanel1))

        ' Items(0) of the selector is the home entry. It must bring the details panel forward and
        ' move the check from Roles to Details.
        v.InfoPanelSelector1.Items(0).PerformClick()
        Assert.Equal(0, v.panelDetails.Controls.GetChildIndex(v.TrainingDetailsInfoPanel1))
        Assert.True(v.navBtnDetails.Checked)
        Assert.False(v.navBtnRoles.Checked)
        Assert.Equal("Details for T1", v.TrainingDetailsInfoPanel1.InfoPanelHeadingControl1.HeadingText)
    End Sub

    <Fact>
    Public Sub TrainingOptions_ForRole_ListsThatRolesTrainingUnderItsTitle()
        Dim v As TrainingView = _main.TrainingView1
        Assert.Equal("T1,T2", Listed(v.ViewBindingSource, "TrainingName"))
        ' Position 1 moves off T1 before the role option is ticked. The grid must still be bound
        ' to the same BindingSource after the reload.
        v.ViewBindingSource.Position = 1

        _main.NavBar1.ViewOptionsTraining1.optionForRole.Checked = True
        Assert.Equal("Training for role: R1", v.HeaderToolStrip1.HeadingText)
        Assert.Equal("T1", Listed(v.ViewBindingSource, "TrainingName"))
        Assert.Same(v.ViewBindingSource, v.gridViewTraining.DataSource)
    End Sub

    <Fact>
    Public Sub TrainingOptions_ExpiringDays_ReloadsWithTheNewNumber()
        Dim o As TrainingViewOptions = _main.NavBar1.ViewOptionsTraining1
        o.optionExpiringCertifications.Checked = True
        ' Changing the number alone must rebuild the heading with the new count.
        o.numExpiringDays.Value = 10
        Assert.Equal("Training with certifications expiring within 10 days", _main.TrainingView1.HeaderToolStrip1.HeadingText)
    End Sub

    <Fact>
    Public Sub AttachmentsPanel_ListsTheRecordsAttachments()
        Dim v As TrainingView = _main.TrainingView1
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".txt")
        IO.File.WriteAllText(file, "certificate")
        ' The attachment is added straight through the view's data object. Opening the attachments
        ' panel then loads the list for the current record, T1.
        v.GetViewDataBase.Attachments.AddAttachment(_t1, ViewDataBase.ViewTypes.Training, file)

        v.navBtnAttachments.PerformClick()
        Assert.Equal("Attachments for T1", v.AttachmentsInfoPanel1.InfoPanelHeadingControl1.HeadingText)
        Assert.Equal(IO.Path.GetFileName(file), Listed(v.AttachmentsInfoPanel1.bsAttachments, "FileName"))
    End Sub

    <Fact>
    Public Sub AddEmployeeTraining_TheTickedCourseTakesItsDatesAndIsSaved()
        ' The employee is added through MyGlobals.Employee, the same object the saved row is read
        ' back from below.
        Dim emp As Integer = DatabaseTests.Add(MyGlobals.Employee, "EmployeeName", "Ann")
        Using f As New frmAddEmployeeTraining
            f.LoadDialog(emp, "Ann")
            f.Show()
            f.btnSelect.PerformClick()
            Dim c As AddEmployeeTrainingControl = f.AddEmployeeTrainingControl1
            ' Item 0 is T1, as the read-back with _t1 shows. Ticking it must enable the details
            ' panel before a date can be set.
            c.CheckedListBoxTraining.SetItemChecked(0, True)
            Assert.True(c.PanelDetails.Enabled)
            c.DbDateTimePickerDateQualified.Value = Date.Today
            ' OK saves the training. The row for Ann and T1 must carry today's date as
            ' DateQualified.
            f.btnOK.PerformClick()
        End Using
        Dim row As DataRow = MyGlobals.Employee.GetEmployeeTraining(emp, _t1).Tables(0).Rows(0)
        Assert.Equal(Date.Today, row("DateQualified"))
    End Sub

    <Fact>
    Public Sub KeywordCombo_ListsTheFieldsKeywordsAndShowsTheRecordsValue()
        Dim combo As hgComboBox = KeywordCombo(_main.TrainingView1)
        ' The items keep their insertion order, and the text shows T1's stored value.
        Assert.Equal({"Basic", "Advanced"}, combo.ComboBox1.Items.Cast(Of String))
        Assert.Equal("Basic", combo.ComboBox1.Text)
    End Sub

    <Fact>
    Public Sub KeywordCombo_EditListButton_AddsAKeywordToTheField()
        Dim v As TrainingView = _main.TrainingView1
        Dim combo As hgComboBox = KeywordCombo(v)
        ' Modify with an empty text, and Delete pressed in a text box, keep the selected keyword.
        Answering(Of frmKeywordMaintenance)(Sub(f)
                                                f.ListBoxKeywords.SelectedIndex = 0
                                                f.txtModifyDelete.Text = ""
                                                f.btnModify.PerformClick()
                                                f.ActiveControl = f.txtNewKeyword
                                                ' The KeyUp handler is private, so it is called by
                                                ' reflection with a Delete key. ActiveControl is set
                                                ' to the text box first, which is the case where
                                                ' Delete must not remove the keyword.
                                                f.GetType.GetMethod("frmKeywordMaintenance_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f, New KeyEventArgs(Keys.Delete)})
                                                f.txtNewKeyword.Text = "Expert"
                                                f.btnAdd.PerformClick()
                                                f.Close()
                                            End Sub, AddressOf combo.btnEditList.PerformClick)

        ' Expert is added after the other two, and the combo keeps showing the record's value.
        Assert.Equal({"Basic", "Advanced", "Expert"}, combo.ComboBox1.Items.Cast(Of String))
        Assert.Equal("Basic", combo.ComboBox1.Text)
        ' The field is found by its label. A count of 3 shows that neither the empty Modify nor
        ' the Delete key removed Basic.
        Dim level As FieldInfo = v.GetViewDataBase.GetAllFields.Values.Single(Function(fi) fi.FieldLabel = "Level")
        Assert.Equal(3, v.GetViewDataBase.Keywords.GetKeywords(level.FieldID).Rows.Count)
    End Sub

End Class
