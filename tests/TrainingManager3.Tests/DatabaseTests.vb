''' <summary>
''' The database jobs through the program's own view classes, on databases made from the template
''' that File > New copies. Dates lie either side of today.
''' </summary>
Public Class DatabaseTests

#Region "Helpers"
    ''' <summary>
    ''' Read once when the class is first used, so the seeded dates and the dates the asserts expect
    ''' all come from the same day, even if a run crosses midnight.
    ''' </summary>
    Private Shared ReadOnly Today As Date = Date.Today

    ''' <summary>
    ''' Each call gives a new file with a GUID name in the temp folder, so a test that writes gets
    ''' an empty database of its own. Only the Seeded databases are shared.
    ''' </summary>
    Friend Shared Function NewDatabase() As ConnectionInfo
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString & ".tm3")
        ' CreateDB copies from the program's folder; in a test run that is the test host's, so the
        ' template the build put beside the tests is copied instead.
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "new_TrainingManagerMDB"), path)
        Return New ConnectionInfo(path)
    End Function

    ''' <summary>Adds a record the way the details panel saves a new row.</summary>
    Friend Shared Function Add(ByVal view As ViewDataBase, ByVal ParamArray values() As Object) As Integer
        ' Only the schema of the table that GetRecord returns is used here: NewRow gives an empty
        ' row with the view's columns, and the pairs fill that row.
        Dim row As DataRow = view.GetRecord(0).Tables(0).NewRow
        For i As Integer = 0 To values.Length - 1 Step 2
            row(CStr(values(i))) = values(i + 1)
        Next
        Return view.Insert(row)
    End Function

    ''' <summary>
    ''' Joins one column of the table named "Table" in row order, with commas and no spaces. A query
    ''' with no rows gives "", which the tests compare against to assert an empty result.
    ''' </summary>
    Friend Shared Function Names(ByVal ds As DataSet, ByVal column As String) As String
        Return String.Join(",", ds.Tables("Table").Rows.Cast(Of DataRow).Select(Function(r) r(column).ToString))
    End Function

    ''' <summary>
    ''' The SQL must return a single scalar. Here it is always a count(0).
    ''' </summary>
    Private Shared Function Count(ByVal ci As ConnectionInfo, ByVal sql As String) As Integer
        Return CInt(New DataHelper(ci.ConnectionString).ExecuteScalar(sql))
    End Function

    ''' <summary>
    ''' Training T1 (in role R1) held by Ann (expired yesterday), Bob (expires in 10 days) and Cy (in
    ''' 100 days); T2 in no role; Bob in R1 and at event E1; events for T1 yesterday, in 5 and 50 days.
    ''' </summary>
    Private Shared ReadOnly Seeded As New Lazy(Of ConnectionInfo)(
        Function()
            ' Built on the first Seeded.Value and then shared by all the stock-filter tests, which
            ' only read from it. Tests that write make their own database instead.
            Dim ci As ConnectionInfo = NewDatabase()
            Dim e As New Employee(ci), t As New Training(ci), r As New Role(ci), te As New TrainingEvent(ci)
            ' ExpiresInDays of 365 matches the 365-day gap between the qualified and expiry dates
            ' below.
            Dim t1 As Integer = Add(t, "TrainingName", "T1", "ExpiresInDays", 365)
            Add(t, "TrainingName", "T2")
            Dim r1 As Integer = Add(r, "RoleName", "R1")
            Add(r, "RoleName", "R2")
            r.AddTrainingToRole(r1, t1)
            ' Expiry offsets from today for Ann, Bob and Cy: expired yesterday, due in 10 days and
            ' due in 100 days.
            Dim days() As Integer = {-1, 10, 100}
            Dim who() As String = {"Ann", "Bob", "Cy"}
            For i As Integer = 0 To 2
                Dim id As Integer = Add(e, "EmployeeName", who(i))
                ' The qualified date is the expiry date minus 365 days. For example, Bob qualified
                ' today-355 and expires today+10.
                e.AddTraining(id, t1, Today.AddDays(days(i) - 365), Today.AddDays(days(i)), "")
                ' E0 falls yesterday. The other events use integer division on the offset, so E1
                ' is in 10\2 = 5 days and E2 is in 100\2 = 50 days.
                Dim ev As Integer = Add(te, "TrainingID", t1, "TrainingEventName", "E" & i, "TrainingEventDate", Today.AddDays(If(i = 0, -1, days(i) \ 2)))
                ' Only Bob joins R1 and attends E1. Attendance is recorded by adding an (ID, name)
                ' row to the set that GetEmployees returns and handing that set back to
                ' UpdateEmployees.
                If i = 1 Then
                    r.AddEmployeeToRole(r1, id)
                    Dim attendees As DataSet = te.GetEmployees(ev)
                    attendees.Tables(0).Rows.Add(id, who(i))
                    te.UpdateEmployees(ev, attendees)
                End If
            Next
            ' Dee has no training, role or event, so she should show up only under the all filter.
            Add(e, "EmployeeName", "Dee")
            Return ci
        End Function)
#End Region

#Region "File > New and Open"
    <Fact>
    Public Sub NewDatabase_IsAVersion3DatabaseAndATextFileIsNot()
        Dim ci As ConnectionInfo = NewDatabase()
        ' A copy of the template must be recognised as version 3 and must not be recognised as
        ' version 2.
        Assert.True(CreateDB.IsTrainingManager3DB(ci.ConnectionString))
        Assert.False(CreateDB.IsTrainingManager2DB(ci.ConnectionString))
        ' GetTempFileName creates the file. Writing plain text into it checks that a file which is
        ' not a database is reported as not version 3.
        Dim text As String = IO.Path.GetTempFileName
        IO.File.WriteAllText(text, "Employee list" & vbCrLf & "Ann, Bob")
        Assert.False(CreateDB.IsTrainingManager3DB(New ConnectionInfo(text).ConnectionString))
    End Sub
#End Region

#Region "Stock filters of the five views"
    <Fact>
    Public Sub EmployeeView_StockFilters()
        Dim e As New Employee(Seeded.Value)
        Assert.Equal("Ann,Bob,Cy,Dee", Names(e.GetQueriedData(Employee.BuiltInQueries.all, ""), "EmployeeName"))
        ' Only Ann's certificate is past its date. Dee holds nothing, so she never appears in the
        ' training filters.
        Assert.Equal("Ann", Names(e.GetQueriedData(Employee.BuiltInQueries.ExpiredTraining, ""), "EmployeeName"))
        ' With a window of 30 days, the filter takes Ann (already expired) and Bob (10 days) but
        ' not Cy (100 days). So the expiring filter also covers certificates that have already
        ' expired.
        Assert.Equal("Ann,Bob", Names(e.GetQueriedData(Employee.BuiltInQueries.ExpiringTraining, "30"), "EmployeeName"))
        ' The parameter is the role's ID as text. It is looked up by name because the ID is
        ' assigned by the database.
        Assert.Equal("Bob", Names(e.GetQueriedData(Employee.BuiltInQueries.InRole, e.DataHelper.ExecuteScalar("SELECT RoleID FROM tblRole WHERE RoleName='R1'").ToString), "EmployeeName"))
    End Sub

    <Fact>
    Public Sub TrainingView_StockFilters()
        Dim t As New Training(Seeded.Value)
        Assert.Equal("T1,T2", Names(t.GetQueriedData(Training.BuiltInQueries.all, ""), "TrainingName"))
        ' T1 is the only training that R1 requires, so it is the only result. T2, which no role
        ' requires, comes back from the next filter.
        Assert.Equal("T1", Names(t.GetQueriedData(Training.BuiltInQueries.RequiredByRoles, ""), "TrainingName"))
        Assert.Equal("T2", Names(t.GetQueriedData(Training.BuiltInQueries.NotInAnyRoles, ""), "TrainingName"))
        Assert.Equal("T1", Names(t.GetQueriedData(Training.BuiltInQueries.WithExpiredCertifications, ""), "TrainingName"))
        ' With a window of 5 days, neither Bob (10 days) nor Cy (100 days) falls inside it. T1 is
        ' still expected because Ann's certificate expired yesterday.
        Assert.Equal("T1", Names(t.GetQueriedData(Training.BuiltInQueries.WithExpiringCertifications, "5"), "TrainingName"))
        ' -999 is an ID that no role has, so the result should be empty rather than an error.
        Assert.Equal("", Names(t.GetQueriedData(Training.BuiltInQueries.ForRole, "-999"), "TrainingName"))
    End Sub

    <Fact>
    Public Sub RoleView_StockFilters()
        Dim r As New Role(Seeded.Value)
        Assert.Equal("R1,R2", Names(r.GetQueriedData(Role.BuiltInQueries.all, ""), "RoleName"))
        ' R1 is the only role with training attached, so it is the only role either filter can
        ' return. R2 never appears.
        Assert.Equal("R1", Names(r.GetQueriedData(Role.BuiltInQueries.ExpiredTraining, ""), "RoleName"))
        Assert.Equal("R1", Names(r.GetQueriedData(Role.BuiltInQueries.ExpiringTraining, "30"), "RoleName"))
        Assert.Equal("", Names(r.GetQueriedData(Role.BuiltInQueries.WithTraining, "-999"), "RoleName"))
    End Sub

    <Fact>
    Public Sub TrainingEventView_StockFilters()
        Dim te As New TrainingEvent(Seeded.Value)
        Dim all As DataTable = te.GetQueriedData(TrainingEvent.BuiltInQueries.all, "").Tables("Table")
        Assert.Equal("E0,E1,E2", Names(all.DataSet, "TrainingEventName"))
        ' Row 0 is E0, the earliest event. Its TrainingName comes from the training that the event
        ' points to.
        Assert.Equal("T1", all.Rows(0)("TrainingName"))
        Assert.Equal(Today.AddDays(-1), all.Rows(0)("TrainingEventDate"))
        ' The parameter is the TrainingID taken from the row, as text. All three events belong to
        ' T1.
        Assert.Equal("E0,E1,E2", Names(te.GetQueriedData(TrainingEvent.BuiltInQueries.forTraining, all.Rows(0)("TrainingID").ToString), "TrainingEventName"))
        ' future drops E0, which was yesterday. upcoming with a window of 30 days keeps E1 (5
        ' days) and drops E2 (50 days).
        Assert.Equal("E1,E2", Names(te.GetQueriedData(TrainingEvent.BuiltInQueries.future, ""), "TrainingEventName"))
        Assert.Equal("E1", Names(te.GetQueriedData(TrainingEvent.BuiltInQueries.upcoming, "30"), "TrainingEventName"))
    End Sub

    <Fact>
    Public Sub TrainingStatusView_StockFilters()
        Dim s As New TrainingStatus(Seeded.Value)
        Dim all As DataTable = s.GetQueriedData(TrainingStatus.BuiltInQueries.all, "").Tables("Table")
        ' Only the three holders of T1 are listed. Dee holds no training.
        Assert.Equal("Ann,Bob,Cy", Names(all.DataSet, "EmployeeName"))
        ' Row 1 is Bob, and DateScheduled is expected to be the date of E1, the event he attends,
        ' which is today+5.
        Assert.Equal(Today.AddDays(5), all.Rows(1)("DateScheduled"))
        Assert.Equal("Ann", Names(s.GetQueriedData(TrainingStatus.BuiltInQueries.WithExpiredCertifications, ""), "EmployeeName"))
        Assert.Equal("Ann,Bob", Names(s.GetQueriedData(TrainingStatus.BuiltInQueries.WithExpiringCertifications, "30"), "EmployeeName"))
    End Sub
#End Region

#Region "Records"
    <Fact>
    Public Sub AddEditDelete_InEachRecordView()
        Dim ci As ConnectionInfo = NewDatabase()
        ' The same round trip is run through each of the four record views, using the view's own
        ' title and key field names.
        For Each v As ViewDataBase In New ViewDataBase() {New Employee(ci), New Training(ci), New Role(ci), New TrainingEvent(ci)}
            ' Query 0 with no parameter is used only to get a table with the view's columns. Rows
            ' added to it are sent back through Update.
            Dim tbl As DataTable = v.GetQueriedData(0, "").Tables("Table")
            Dim row As DataRow = tbl.NewRow
            row(v.ViewTitleFieldName) = "First"
            tbl.Rows.Add(row)
            v.Update(tbl)
            ' Relies on Update writing the database-assigned key back into the added row. Without
            ' that, id would not find the record below.
            Dim id As Integer = CInt(row(v.ViewPrimaryKeyFieldName))
            ' The same row object is reused, so the three Update calls see it as added, then
            ' modified, then deleted.
            row(v.ViewTitleFieldName) = "Second"
            v.Update(tbl)
            Assert.Equal("Second", Names(v.GetRecord(id), v.ViewTitleFieldName))
            row.Delete()
            v.Update(tbl)
            Assert.Equal(0, v.GetRecord(id).Tables(0).Rows.Count)
        Next
    End Sub

    <Fact>
    Public Sub TrainingEventDate_IsSavedAsTheDay()
        Dim ci As ConnectionInfo = NewDatabase()
        Dim te As New TrainingEvent(ci)
        ' The time part of 15:30 is supplied on purpose. The view should store the date only, so
        ' the record reads back as midnight today.
        Dim id As Integer = Add(te, "TrainingEventName", "E", "TrainingEventDate", Today.AddHours(15.5))
        Assert.Equal(Today, te.GetRecord(id).Tables(0).Rows(0)("TrainingEventDate"))
    End Sub
#End Region

#Region "Related panels"
    <Fact>
    Public Sub EmployeeTraining_WritesHistoryWhenTheQualifiedDateChanges()
        Dim ci As ConnectionInfo = NewDatabase()
        Dim e As New Employee(ci), t As New Training(ci)
        Dim emp As Integer = Add(e, "EmployeeName", "Ann")
        Dim tr As Integer = Add(t, "TrainingName", "First Aid")
        e.AddTraining(emp, tr, Today.AddDays(-10), Today.AddDays(355), "first")
        ' An update that keeps the same qualified date adds no history. The single history row
        ' comes from AddTraining.
        e.UpdateTraining(emp, tr, Today.AddDays(-10), Today.AddDays(355), "same day")
        Assert.Equal(1, e.GetTrainingHistory(emp).Tables(0).Rows.Count)
        ' A new qualified date adds a history row, and each row keeps the notes of its own
        ' qualification, in the order they were written.
        e.UpdateTraining(emp, tr, Today, Today.AddDays(365), "renewed")
        Assert.Equal("first,renewed", Names(e.GetTrainingHistory(emp), "EmployeeTrainingNotes"))
        ' The lookup by name ignores case.
        Assert.Equal(tr, t.GetTrainingID("FIRST AID"))
        Assert.Equal("", Names(e.GetTrainingNotTaken(emp), "TrainingName"))
    End Sub

    <Fact>
    Public Sub RoleMembers_GetTheRoleTraining()
        Dim ci As ConnectionInfo = NewDatabase()
        Dim e As New Employee(ci), t As New Training(ci), r As New Role(ci)
        Dim emp As Integer = Add(e, "EmployeeName", "Ann")
        Dim tr As Integer = Add(t, "TrainingName", "Forklift")
        Dim role As Integer = Add(r, "RoleName", "Driver")
        ' The role link is made from the training side and the membership from the role side, so
        ' both panels' update paths are exercised.
        Dim roles As DataSet = t.GetRoles(tr)
        roles.Tables(0).Rows.Add(role, "Driver")
        t.UpdateRoles(tr, roles)
        Dim members As DataSet = r.GetEmployees(role)
        members.Tables(0).Rows.Add(emp, "Ann")
        r.UpdateEmployees(role, members)
        Assert.Equal("Ann", Names(t.GetEmployees(tr), "EmployeeName"))
        ' Ann holds no record of the training herself. The test expects it to be reported as
        ' required through her role, and expects the delete to return False.
        Assert.True(t.IsTrainingRequired(emp, tr))
        Assert.False(e.DeleteEmployeeTraining(emp, tr))
        Assert.Equal("", Names(t.GetEmployeesWithoutTraining(tr), "EmployeeName"))
    End Sub

    <Fact>
    Public Sub TrainingEventEmployees_AreAddedAndRemoved()
        Dim ci As ConnectionInfo = NewDatabase()
        Dim e As New Employee(ci), t As New Training(ci), te As New TrainingEvent(ci)
        Dim tr As Integer = Add(t, "TrainingName", "Forklift")
        For Each name As String In {"Ann", "Bob", "Cy"}
            Dim id As Integer = Add(e, "EmployeeName", name)
            If name <> "Cy" Then e.AddTraining(id, tr, Today.AddDays(-300), Today.AddDays(If(name = "Ann", -1, 10)), "")
        Next
        Dim ev As Integer = Add(te, "TrainingID", tr, "TrainingEventName", "Class", "TrainingEventDate", Today.AddDays(5))
        ' The True call also lists Cy, who has no record of the training. The False call with a
        ' date 30 days ahead keeps only Ann (already expired) and Bob (10 days).
        Assert.Equal("Ann,Bob,Cy", Names(te.GetExpiringEmployees(tr, Today, True), "EmployeeName"))
        Dim expiring As DataSet = te.GetExpiringEmployees(tr, Today.AddDays(30), False)
        Assert.Equal("Ann,Bob", Names(expiring, "EmployeeName"))
        Dim attendees As DataSet = te.GetEmployees(ev)
        For Each row As DataRow In expiring.Tables(0).Rows
            attendees.Tables(0).Rows.Add(row("EmployeeID"), row("EmployeeName"))
        Next
        te.UpdateEmployees(ev, attendees)
        attendees = te.GetEmployees(ev)
        ' Deletes the first attendee, Ann. This relies on GetEmployees returning the attendees in
        ' the order the test expects.
        attendees.Tables(0).Rows(0).Delete()
        te.UpdateEmployees(ev, attendees)
        Assert.Equal("Bob", Names(te.GetEmployees(ev), "EmployeeName"))
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheRelatedRows()
        Dim ci As ConnectionInfo = NewDatabase()
        Dim e As New Employee(ci), t As New Training(ci), r As New Role(ci), te As New TrainingEvent(ci)
        Dim emp As Integer = Add(e, "EmployeeName", "Ann")
        Dim tr As Integer = Add(t, "TrainingName", "Forklift")
        Dim role As Integer = Add(r, "RoleName", "Driver")
        ' The event has no date. Only its link to the training matters for the cascade.
        Dim ev As Integer = Add(te, "TrainingID", tr, "TrainingEventName", "Class")
        r.AddTrainingToRole(role, tr)
        r.AddEmployeeToRole(role, emp)
        e.UpdateTraining(emp, tr, Today, Today.AddDays(30), "")
        Dim attendees As DataSet = te.GetEmployees(ev)
        attendees.Tables(0).Rows.Add(emp, "Ann")
        te.UpdateEmployees(ev, attendees)
        e.Delete(emp)
        ' Ann is the only employee, so each table tied to employees must be empty after her
        ' delete.
        For Each table As String In {"tblEmployee", "tblEmployeeRole", "tblEmployeeTraining", "tblEmployeeTrainingHistory", "tblTrainingEventEmployee"}
            Assert.Equal(0, Count(ci, "SELECT count(0) FROM " & table))
        Next
        t.Delete(tr)
        ' Counts cannot be negative, so a sum of zero means both tables are empty: the training's
        ' events went with it.
        Assert.Equal(0, Count(ci, "SELECT count(0) FROM tblTrainingEvent") + Count(ci, "SELECT count(0) FROM tblTraining"))
        Assert.Equal(0, Count(ci, "SELECT count(0) FROM tblRoleTraining"))
        ' A new training is linked to the role, so the role's delete must also clear
        ' tblRoleTraining.
        r.AddTrainingToRole(role, Add(t, "TrainingName", "Crane"))
        r.Delete(role)
        Assert.Equal(0, Count(ci, "SELECT count(0) FROM tblRoleTraining") + Count(ci, "SELECT count(0) FROM tblRole"))
    End Sub
#End Region

End Class
