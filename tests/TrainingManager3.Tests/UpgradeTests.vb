''' <summary>
''' File > Upgrade database: a version-2 file written here converted through frmUpgrade.
''' </summary>
Public Class UpgradeTests

    ''' <summary>
    ''' A version-2 file built as SQL statements and split on ";", so no value may contain a
    ''' semicolon. 'bob'/'forklift' test case-insensitive matching, and Cy has no employee row.
    ''' </summary>
    Private Const V2 As String = "CREATE TABLE Configuration (TrainingUser1 TEXT(50), TrainingUser2 TEXT(50), TrainingUser3 TEXT(50), TrainingUser4 TEXT(50), EmployeeUser1 TEXT(50), EmployeeUser2 TEXT(50), EmployeeUser3 TEXT(50), EmployeeUser4 TEXT(50));" &
        "CREATE TABLE Training (Training TEXT(50) COLLATE NOCASE, Description LONGTEXT, ExpirationDays LONG, User1 TEXT(50), User2 TEXT(50), User3 TEXT(50), User4 TEXT(50));" &
        "CREATE TABLE Employees (EmployeeName TEXT(50) COLLATE NOCASE, EmployeeNotes LONGTEXT, Department TEXT(50), [Job Title] TEXT(50), User3 TEXT(50), User4 TEXT(50));" &
        "CREATE TABLE EmployeeTraining (EmployeeName TEXT(50) COLLATE NOCASE, Training TEXT(50) COLLATE NOCASE, DateQualified DATETIME, ExpirationDate DATETIME, EmployeeTrainingNotes LONGTEXT, RequiredForDuty YESNO DEFAULT 0);" &
        "CREATE TABLE Keywords (Type LONG, Keyword TEXT(50));" &
        "INSERT INTO Configuration VALUES ('Category','Provider','','', 'Dept','Job','Shift','');" &
        "INSERT INTO Training VALUES ('First Aid','Basic',365,'Safety','Red Cross',NULL,NULL),('Forklift',NULL,NULL,NULL,NULL,NULL,NULL);" &
        "INSERT INTO Employees VALUES ('Ann','n','Sales','Clerk','Day',NULL),('Bob',NULL,'Ops','Driver',NULL,NULL);" &
        "INSERT INTO EmployeeTraining VALUES ('Ann','First Aid','2020-01-05 00:00:00','2021-01-04 00:00:00','ok',0),('bob','forklift',NULL,NULL,NULL,1),('Cy','First Aid',NULL,NULL,NULL,0);" &
        "INSERT INTO Keywords VALUES (0,'Sales'),(0,'Ops'),(1,'Clerk'),(2,'Safety'),(3,'Red Cross')"

    <Fact>
    Public Sub Upgrade_CopiesVersion2RecordsFieldsAndKeywords()
        ' GetTempFileName creates an empty file. The version-2 tables are built inside it before
        ' the upgrade runs.
        Dim oldFile As String = IO.Path.GetTempFileName, newFile As String = oldFile & ".tm3"
        Dim old As New DataHelper(New ConnectionInfo(oldFile).ConnectionString)
        For Each sql As String In V2.Split(";"c)
            old.ExecuteNonQuery(sql)
        Next
        ' A snapshot of the original file, compared at the end to show the upgrade leaves it
        ' unchanged.
        Dim before() As Byte = IO.File.ReadAllBytes(oldFile)

        ' CreateDB copies the template from the program's folder, here the test host's.
        Dim template As String = IO.Path.Combine(Windows.Forms.Application.StartupPath, "new_TrainingManagerMDB")
        ' The template is copied only if it is missing, and only a copy placed here is deleted in
        ' Finally.
        Dim placed As Boolean = Not IO.File.Exists(template)
        If placed Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "new_TrainingManagerMDB"), template)
        ' The dialog's message boxes are closed as they appear.
        Dim closer As New Windows.Forms.Timer With {.Interval = 200, .Enabled = True}
        ' Every 200 ms, closes any form other than the upgrade dialog, skipping forms that belong
        ' to other threads.
        AddHandler closer.Tick, Sub() Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form).Where(Function(f) TypeOf f IsNot frmUpgrade AndAlso Not f.InvokeRequired).ToList.ForEach(Sub(f) f.Close())
        Try
            Using frm As New frmUpgrade
                frm.txtOriginalDatabase.Text = oldFile
                frm.txtNewDatabase.Text = newFile
                frm.Show()
                ' The click runs the upgrade before UpgradedDatabaseFile is checked to hold the
                ' new path.
                frm.btnOK.PerformClick()
                Assert.Equal(newFile, frm.UpgradedDatabaseFile)
            End Using
        Finally
            closer.Dispose()
            If placed Then IO.File.Delete(template)
        End Try

        Assert.Equal(before, IO.File.ReadAllBytes(oldFile))
        Dim ci As New ConnectionInfo(newFile)
        Assert.True(CreateDB.IsTrainingManager3DB(ci.ConnectionString))
        Dim db As New DataHelper(ci.ConnectionString)
        Dim rows = Function(sql As String) String.Join("|", db.ExecuteDatatable(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
        Assert.Equal("First Aid,Basic,365,Safety,Red Cross|Forklift,,,,", rows("SELECT TrainingName, TrainingNotes, ExpiresInDays, User1, User2 FROM tblTraining ORDER BY TrainingID"))
        ' The old EmployeeUser3 label, Shift, should land on User31, and the old User3 values
        ' should too.
        Assert.Equal("Ann,Sales,Clerk,Day|Bob,Ops,Driver,", rows("SELECT EmployeeName, Department, JobTitle, User31 FROM tblEmployee ORDER BY EmployeeID"))
        ' 'bob'/'forklift' matched without regard to case; Cy is no employee and is skipped; history only with a date.
        Assert.Equal("Ann,First Aid,ok|Bob,Forklift,", rows("SELECT EmployeeName, TrainingName, EmployeeTrainingNotes FROM (tblEmployeeTraining ET INNER JOIN tblEmployee E ON ET.EmployeeID = E.EmployeeID) INNER JOIN tblTraining T ON ET.TrainingID = T.TrainingID ORDER BY EmployeeName"))
        ' Only Ann's row has a DateQualified, so she is the single history entry.
        Dim history As DataTable = db.ExecuteDatatable("SELECT TrainingName, DateQualified FROM tblEmployeeTrainingHistory")
        Assert.Equal(New Object() {"First Aid", #1/5/2020#}, history.Rows.Cast(Of DataRow).Single.ItemArray)
        ' Employee fields come under ViewID 0 and training fields under ViewID 1. FieldType 2 is
        ' expected on the four fields whose keyword type had entries, and 0 on the rest.
        Assert.Equal("0,Department,Dept,2|0,JobTitle,Job,2|0,User31,Shift,0|0,User41,,0|1,User1,Category,2|1,User2,Provider,2|1,User3,,0|1,User4,,0",
                     rows("SELECT ViewID, ColumnName, FieldLabel, FieldType FROM tblFields WHERE ColumnName LIKE 'User%' OR ColumnName IN ('Department', 'JobTitle') ORDER BY ViewID, ColumnName"))
        ' Keyword types 0 to 3 should become option values of Department, JobTitle, User1 and
        ' User2.
        Assert.Equal("Department,Ops|Department,Sales|JobTitle,Clerk|User1,Safety|User2,Red Cross",
                     rows("SELECT ColumnName, OptionValue FROM tblFieldOptionValues O INNER JOIN tblFields F ON O.FieldID = F.FieldID ORDER BY ColumnName, OptionValue"))
    End Sub

End Class
