''' <summary>
''' Converts an older-format database into a newly created file. The user picks a source file, which
''' CreateDB must recognise, and a destination name; OK then runs UpgradeDatabase. UpgradeDatabase
''' creates the target, reads the old single configuration row, and copies training, employees,
''' keywords and employee-training links in that order, because later steps look up fields and IDs
''' that earlier steps created. SetStatus and SetProgress report each step, and SetStatus pumps
''' messages so the form repaints during the long synchronous copy. On success, UpgradedDatabaseFile
''' exposes the new path and the dialog closes with DialogResult.OK.
''' </summary>
Public Class frmUpgrade

    ''' <summary>
    ''' Stays Nothing until btnOK_Click stores the result of UpgradeDatabase, which is the new file
    ''' path on success or an empty string on failure.
    ''' </summary>
    Dim _upgradedDatabaseFile As String
    Public ReadOnly Property UpgradedDatabaseFile() As String
        Get
            Return _upgradedDatabaseFile
        End Get
    End Property

    ''' <summary>
    ''' Null and empty messages both hide the label, so callers pass Nothing to clear it.
    ''' Application.DoEvents lets the label repaint while the upgrade runs on the UI thread, and it
    ''' also processes any other queued messages.
    ''' </summary>
    Private Sub SetStatus(ByVal message As String)

        If String.IsNullOrEmpty(message) Then
            message = String.Empty
        End If
        Me.lblMessage.Visible = Not String.IsNullOrEmpty(message)
        Me.lblMessage.Text = message

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' A value of 0 hides the bar, so SetProgress(0, 100) is used to hide it after work ends.
    ''' Maximum is set before Value so the new value is measured against the new range. For example,
    ''' the first row of a 3-row table gives value 1 and max 3. This method does not pump messages;
    ''' the SetStatus call that follows it in each loop does.
    ''' </summary>
    Private Sub SetProgress(ByVal value As Integer, ByVal max As Integer)

        Me.ProgressBar1.Visible = value > 0
        If Me.ProgressBar1.Maximum <> max Then
            Me.ProgressBar1.Maximum = max
        End If
        Me.ProgressBar1.Value = value

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' OK is enabled only when both paths are non-empty. The hint labels are only ever hidden here,
    ''' never shown again.
    ''' </summary>
    Private Sub EnableControls()
        Me.btnOK.Enabled = Not (String.IsNullOrEmpty(Me.txtNewDatabase.Text) OrElse String.IsNullOrEmpty(Me.txtOriginalDatabase.Text))
        If String.IsNullOrEmpty(Me.txtOriginalDatabase.Text) = False Then
            Me.lblSelectDB1.Visible = False
        End If
        If String.IsNullOrEmpty(Me.txtNewDatabase.Text) = False Then
            Me.lblSelectDB2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Both buttons are disabled first so the DoEvents calls inside the upgrade cannot start a
    ''' second click. An empty result means failure: Cancel comes back and EnableControls re-enables
    ''' OK from the current text.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.btnCancel.Enabled = False
        Me.btnOK.Enabled = False

        ' Runs the whole copy synchronously; the form stays open until it returns.
        _upgradedDatabaseFile = Me.UpgradeDatabase(Me.txtOriginalDatabase.Text, Me.txtNewDatabase.Text)

        If String.IsNullOrEmpty(_upgradedDatabaseFile) = False Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Me.btnCancel.Enabled = True
            Me.EnableControls()
        End If

    End Sub

    ''' <summary>
    ''' The chosen file is checked before it is accepted. A rejected or cancelled choice leaves any
    ''' previously accepted path in the text box unchanged.
    ''' </summary>
    Private Sub btnBrowseOldDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseOldDatabase.Click

        Dim databaseFile As String = Nothing

        Using dialog As New OpenFileDialog()
            dialog.Title = "Please select file to upgrade"
            dialog.Filter = "Microsoft Access File(*.mdb)| *.mdb"
            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                databaseFile = dialog.FileName
            End If
        End Using

        If String.IsNullOrEmpty(databaseFile) = False Then

            ' Built from the path only to obtain a connection string for the format check.
            Dim ci As New ConnectionInfo(databaseFile)

            If CreateDB.IsTrainingManager2DB(ci.ConnectionString) = False Then
                MessageBox.Show("This does not appear to be a Training Manager 2 database", "Upgrade database", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Me.txtOriginalDatabase.Text = databaseFile
                Me.lblSelectDB1.Visible = False

            End If

        End If

        Me.EnableControls()

    End Sub

    ''' <summary>
    ''' SaveFileDialog only supplies a name; the file itself is created later by
    ''' CreateDB.CreateDatabase inside UpgradeDatabase.
    ''' </summary>
    Private Sub btnBrowseNewDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseNewDatabase.Click

        Using dialog As New SaveFileDialog()
            dialog.Title = "Please provide a name for the upgraded database"
            dialog.Filter = "Microsoft Access File(*.mdb)| *.mdb"
            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.txtNewDatabase.Text = dialog.FileName
                Me.lblSelectDB2.Visible = False
            End If
        End Using

        Me.EnableControls()

    End Sub

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.EnableControls()

    End Sub

    ''' <summary>
    ''' Returns the new file path on success and an empty string on any failure. Errors are shown
    ''' with MsgBox instead of being thrown to the caller. The old file is only ever read from.
    ''' </summary>
    Private Function UpgradeDatabase(ByVal oldFileName As String, ByVal newFileName As String) As String

        If String.IsNullOrEmpty(oldFileName) OrElse String.IsNullOrEmpty(newFileName) Then Return String.Empty

        Try

            Me.SetStatus("Creating Database")
            ' A False result is turned into an exception so the single Catch handles the message
            ' and the status reset.
            If CreateDB.CreateDatabase(newFileName) = False Then
                Throw New Exception("Unable to create database")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Me.SetStatus(String.Empty)
            Return String.Empty
        End Try

        Me.SetStatus(Nothing)

        Try

            Dim ciNew As New ConnectionInfo(newFileName)
            Dim ciOld As New ConnectionInfo(oldFileName)

            ' A missing row ends the upgrade; GetOldConfigRow has already shown its own message.
            Dim configRow As DataRow = Me.GetOldConfigRow(ciOld)
            If configRow Is Nothing Then
                Me.SetStatus(Nothing)
                Return String.Empty
            End If

            ' The order matters. UpdateKeywords finds the custom fields that these two calls
            ' create through GetFieldID, and UpdateEmployeeTraing resolves names to IDs of the
            ' rows inserted here.
            Me.UpdateTraining(ciOld, ciNew, configRow)
            Me.UpdateEmployees(ciOld, ciNew, configRow)
            Me.UpdateKeywords(ciOld, ciNew)
            Me.UpdateEmployeeTraing(ciOld, ciNew)

            Me.SetProgress(0, 100)
            Me.SetStatus(Nothing)

            MsgBox(String.Format("Update Successful!{0}{0}Your original database has been left intact and your new database will now be opened.", ControlChars.NewLine), MsgBoxStyle.Information, "Database Update")

            Return newFileName

        Catch ex As Exception
            Me.SetProgress(0, 100)
            Me.SetStatus(Nothing)
            MsgBox(ex.Message)
            Return String.Empty
        End Try


    End Function

    ''' <summary>
    ''' Registers four training custom fields labelled from the old configuration row. It then reads
    ''' the whole old Training table into memory, repoints the helper at the new database and
    ''' inserts the rows one at a time.
    ''' </summary>
    Private Sub UpdateTraining(ByVal oldConnectionInfo As ConnectionInfo, ByVal newConnectionInfo As ConnectionInfo, ByVal configRow As DataRow)

        Dim customizer As New Customization(newConnectionInfo.ConnectionString)

        Me.SetStatus("Adding Training Table columns")

        ' Old database stored the name of fields on the Configuration table
        ' New database just names the fields User1, User2, etc and has a custom fields
        ' table holding the names
        ' Add the old names as Custom Fields

        Me.AddCustomColumn(customizer, "User1", configRow("TrainingUser1").ToString, ViewDataBase.ViewTypes.Training, Customization.FieldType.ComboBox)
        Me.AddCustomColumn(customizer, "User2", configRow("TrainingUser2").ToString, ViewDataBase.ViewTypes.Training, Customization.FieldType.ComboBox)
        ' User1 and User2 are combo boxes because UpdateKeywords later fills their lists from old
        ' keyword types 2 and 3; User3 and User4 stay as plain text.
        Me.AddCustomColumn(customizer, "User3", configRow("TrainingUser3").ToString, ViewDataBase.ViewTypes.Training, Customization.FieldType.Text)
        Me.AddCustomColumn(customizer, "User4", configRow("TrainingUser4").ToString, ViewDataBase.ViewTypes.Training, Customization.FieldType.Text)

        Dim helper As New DataHelper(oldConnectionInfo.ConnectionString)

        Dim cmdText As String = String.Format("SELECT * from Training")

        Me.SetStatus("Retrieving Training Data")

        ' All rows are loaded at once, so Rows.Count is known for the progress total before any
        ' insert happens.
        Dim trainingTable As DataTable = helper.ExecuteDatatable(cmdText)

        ' Switch to new database
        helper = New DataHelper(newConnectionInfo.ConnectionString)

        Dim rowCount As Integer = 0

        For Each oldTrainingRow As DataRow In trainingTable.Rows

            rowCount = rowCount + 1
            ' For example, the 3rd of 40 rows gives value 3 and maximum 40.
            Me.SetProgress(rowCount, trainingTable.Rows.Count)
            Me.SetStatus(String.Format("Adding Training Record {0} of {1}", rowCount, trainingTable.Rows.Count))

            Me.InsertTrainingRecord(oldTrainingRow, helper)

        Next

    End Sub

    ''' <summary>
    ''' Maps the old columns Training, Description and ExpirationDays onto the new names. OleDb
    ''' binds ? placeholders by position, so the parameters must be added in the same order as the
    ''' column list. The caller ignores the returned value.
    ''' </summary>
    Private Function InsertTrainingRecord(ByVal oldTrainingRow As DataRow, ByVal newDBDataHelper As DataHelper) As Integer

        Dim insertQuery As String = _
            "INSERT INTO tblTraining " + _
            "(TrainingName,TrainingNotes,ExpiresInDays,User1,User2,User3,User4) " + _
            "Values (?,?,?,?,?,?,?)"

        Dim parameters As New List(Of OleDb.OleDbParameter)

        parameters.Add(DataHelper.GetParameter("TrainingName", oldTrainingRow("Training").ToString, False))
        parameters.Add(DataHelper.GetParameter("TrainingNotes", oldTrainingRow("Description").ToString, True))
        ' A null expiration becomes 0 in the new table.
        If Convert.IsDBNull(oldTrainingRow("ExpirationDays")) Then
            parameters.Add(DataHelper.GetParameter("ExpiresInDays", 0, True))
        Else
            ' CInt throws if the stored value cannot convert, and that aborts the whole upgrade
            ' through the Catch in UpgradeDatabase.
            parameters.Add(DataHelper.GetParameter("ExpiresInDays", CInt(oldTrainingRow("ExpirationDays"))))
        End If
        parameters.Add(DataHelper.GetParameter("User1", oldTrainingRow("User1").ToString, True))
        parameters.Add(DataHelper.GetParameter("User2", oldTrainingRow("User2").ToString, True))
        parameters.Add(DataHelper.GetParameter("User3", oldTrainingRow("User3").ToString, True))
        parameters.Add(DataHelper.GetParameter("User4", oldTrainingRow("User4").ToString, True))

        Return newDBDataHelper.ExecuteInsertQuery(insertQuery, parameters.ToArray)

    End Function

    ''' <summary>
    ''' Follows the same pattern as UpdateTraining, except that the first two old employee user
    ''' fields become the Department and JobTitle custom fields instead of User1 and User2.
    ''' </summary>
    Private Sub UpdateEmployees(ByVal oldConnectionInfo As ConnectionInfo, ByVal newConnectionInfo As ConnectionInfo, ByVal configRow As DataRow)

        Dim customizer As New Customization(newConnectionInfo.ConnectionString)

        Me.SetStatus("Adding Training Table columns")

        ' Old database stored the name of fields on the Configuration table
        ' New database just names the fields User1, User2, etc and has a custom fields
        ' table holding the names
        ' Add the old names as Custom Fields

        Me.AddCustomColumn(customizer, "Department", configRow("EmployeeUser1").ToString, ViewDataBase.ViewTypes.Employee, Customization.FieldType.ComboBox)
        Me.AddCustomColumn(customizer, "JobTitle", configRow("EmployeeUser2").ToString, ViewDataBase.ViewTypes.Employee, Customization.FieldType.ComboBox)
        Me.AddCustomColumn(customizer, "User3", configRow("EmployeeUser3").ToString, ViewDataBase.ViewTypes.Employee, Customization.FieldType.Text)
        Me.AddCustomColumn(customizer, "User4", configRow("EmployeeUser4").ToString, ViewDataBase.ViewTypes.Employee, Customization.FieldType.Text)

        Dim helper As New DataHelper(oldConnectionInfo.ConnectionString)

        Dim cmdText As String = String.Format("SELECT * from Employees")

        Me.SetStatus("Retrieving Employee Data")

        ' The whole Employees table is read before the helper switches to the new database.
        Dim employeeTable As DataTable = helper.ExecuteDatatable(cmdText)

        ' Switch to new database
        helper = New DataHelper(newConnectionInfo.ConnectionString)

        Dim rowCount As Integer = 0

        For Each oldEmployeeRow As DataRow In employeeTable.Rows

            rowCount = rowCount + 1
            Me.SetProgress(rowCount, employeeTable.Rows.Count)
            Me.SetStatus(String.Format("Adding Employee Record {0} of {1}", rowCount, employeeTable.Rows.Count))

            Me.InsertEmployeeRecord(oldEmployeeRow, helper)

        Next

    End Sub

    Private Function InsertEmployeeRecord(ByVal oldEmployeeRow As DataRow, ByVal newDBDataHelper As DataHelper) As Integer

        ' The old column named with a space, "Job Title", maps to JobTitle, and the old
        ' User3/User4 values go into the User31/User41 columns. The parameter names differ from
        ' those columns, but with positional placeholders only their order counts.
        Dim insertQuery As String = _
            "INSERT INTO tblEmployee " + _
            "(EmployeeName,EmployeeNotes,Department,JobTitle,User31,User41) " + _
            "Values (?,?,?,?,?,?)"

        Dim parameters As New List(Of OleDb.OleDbParameter)

        parameters.Add(DataHelper.GetParameter("EmployeeName", oldEmployeeRow("EmployeeName").ToString, False))
        parameters.Add(DataHelper.GetParameter("EmployeeNotes", oldEmployeeRow("EmployeeNotes").ToString, True))
        parameters.Add(DataHelper.GetParameter("Department", oldEmployeeRow("Department").ToString, True))
        parameters.Add(DataHelper.GetParameter("JobTitle", oldEmployeeRow("Job Title").ToString, True))
        parameters.Add(DataHelper.GetParameter("User3", oldEmployeeRow("User3").ToString, True))
        parameters.Add(DataHelper.GetParameter("User4", oldEmployeeRow("User4").ToString, True))

        Return newDBDataHelper.ExecuteInsertQuery(insertQuery, parameters.ToArray)

    End Function

    ''' <summary>
    ''' Creates the field under its fixed column name, passing the old label along. When that label
    ''' is non-empty the field is then renamed to it through the returned ID; an empty label skips
    ''' the rename.
    ''' </summary>
    Private Sub AddCustomColumn(ByVal customizer As Customization, ByVal columnName As String, ByVal columnLabel As String, ByVal viewType As ViewDataBase.ViewTypes, ByVal fieldType As Customization.FieldType)

        Dim columnID As String = customizer.AddCustomFieldForDBUpgrade(viewType, columnName, columnLabel, fieldType)

        If String.IsNullOrEmpty(columnLabel) = False Then
            customizer.RenameCustomField(columnID, columnLabel)
        End If

    End Sub

    Private Sub UpdateEmployeeTraing(ByVal oldConnectionInfo As ConnectionInfo, ByVal newConnectionInfo As ConnectionInfo)

        ' Old link rows store employee and training names rather than IDs, so each name is looked
        ' up in the new database after both tables have been filled.
        Dim helper As New DataHelper(oldConnectionInfo.ConnectionString)

        Dim cmdText As String = "SELECT * FROM EmployeeTraining"
        Me.SetStatus("Retrieving Employee Training Records")
        Dim trainingTable As DataTable = helper.ExecuteDatatable(cmdText)

        Dim employeeData As New Employee(newConnectionInfo)
        Dim trainingData As New Training(newConnectionInfo)

        Dim rowCount As Integer = 0

        For Each trainingrecord As DataRow In trainingTable.Rows

            rowCount = rowCount + 1
            Me.SetProgress(rowCount, trainingTable.Rows.Count)
            Me.SetStatus(String.Format("Adding Employee Training {0} of {1}", rowCount, trainingTable.Rows.Count))

            Dim employeeName As String = trainingrecord("EmployeeName").ToString
            Dim trainingName As String = trainingrecord("Training").ToString
            Dim empID As Integer = employeeData.GetEmployeeID(employeeName)
            Dim trnngID As Integer = trainingData.GetTrainingID(trainingName)

            ' Rows whose employee or training lookup does not give a positive ID are skipped
            ' without any message.
            If (empID > 0 And trnngID > 0) Then
                ' Nothing gives these Dates their default value, which is what AddTraining
                ' receives when the old column is null.
                Dim dateQualified As Date = Nothing
                Dim expirationDate As Date = Nothing
                If (Convert.IsDBNull(trainingrecord("DateQualified")) = False) Then
                    dateQualified = CDate(trainingrecord("DateQualified"))
                End If
                If (Convert.IsDBNull(trainingrecord("Expirationdate")) = False) Then
                    expirationDate = CDate(trainingrecord("ExpirationDate"))
                End If
                employeeData.AddTraining(empID, trnngID, dateQualified, expirationDate, trainingrecord("EmployeeTrainingNotes").ToString)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Old keywords are grouped by an integer Type. Types 0 to 3 are copied into the lists of the
    ''' four combo-box fields created earlier, in that order.
    ''' </summary>
    Private Sub UpdateKeywords(ByVal oldConnectionInfo As ConnectionInfo, ByVal newConnectionInfo As ConnectionInfo)

        Dim customizer As New Customization(newConnectionInfo.ConnectionString)

        ' Old database stores different types of Keywords
        ' Need to find the ID for the appropriate type in the new database
        Me.InsertKeywords(oldConnectionInfo, newConnectionInfo, 0, customizer.GetFieldID("Department", ViewDataBase.ViewTypes.Employee))
        Me.InsertKeywords(oldConnectionInfo, newConnectionInfo, 1, customizer.GetFieldID("JobTitle", ViewDataBase.ViewTypes.Employee))
        Me.InsertKeywords(oldConnectionInfo, newConnectionInfo, 2, customizer.GetFieldID("User1", ViewDataBase.ViewTypes.Training))
        Me.InsertKeywords(oldConnectionInfo, newConnectionInfo, 3, customizer.GetFieldID("User2", ViewDataBase.ViewTypes.Training))

    End Sub

    ''' <summary>
    ''' The integer sourceType is formatted directly into the query text. The status text counts it
    ''' from 1, so type 2 shows "Retrieving Keywords 3/4".
    ''' </summary>
    Private Sub InsertKeywords(ByVal oldConnectionInfo As ConnectionInfo, ByVal newConnectionInfo As ConnectionInfo, ByVal sourceType As Integer, ByVal targetFieldID As Integer)

        Dim helper As New DataHelper(oldConnectionInfo.ConnectionString)

        Dim cmdText As String = String.Format("SELECT * FROM Keywords WHERE Type={0}", sourceType)
        Me.SetStatus(String.Format("Retrieving Keywords {0}/4", sourceType + 1))

        Dim keywordTable As DataTable = helper.ExecuteDatatable(cmdText)

        ' Keywords are written to the new database under targetFieldID, the ID that GetFieldID
        ' returned for the matching custom field.
        Dim keywordData As New Keywords(newConnectionInfo.ConnectionString)

        Dim rowCount As Integer = 0

        For Each keywordRow As DataRow In keywordTable.Rows

            rowCount = rowCount + 1
            Me.SetProgress(rowCount, keywordTable.Rows.Count)
            Me.SetStatus(String.Format("Adding Keyword {0} of {1}", rowCount, keywordTable.Rows.Count))

            keywordData.InsertKeyword(targetFieldID, keywordRow("Keyword").ToString)

        Next

    End Sub

    ''' <summary>
    ''' Returns whatever ExecuteDataRow gives for the Configuration query. If that query throws, it
    ''' clears the status, shows a message and returns Nothing, which UpgradeDatabase treats as a
    ''' reason to stop.
    ''' </summary>
    Private Function GetOldConfigRow(ByVal ci As ConnectionInfo) As DataRow

        Try
            Me.SetStatus("Reading configuration row")
            Dim helper As New DataHelper(ci.ConnectionString)
            Dim dataRow As DataRow = helper.ExecuteDataRow("Select * from Configuration")
            Return dataRow
        Catch ex As Exception
            Me.SetStatus(Nothing)
            MsgBox("Unable to retrieve configuration file from original database")
        End Try

        Return Nothing

    End Function


End Class
