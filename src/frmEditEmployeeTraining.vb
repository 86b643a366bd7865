' Edits one employee's status for one training in a dialog. LoadDialog must run before the dialog
' is shown: it keeps the caller's row, reloads the record from the database, fills the pickers and
' then attaches the qualification-date handler. That handler keeps the expiration picker in step
' with the qualification date. OK writes the values to the database and back into the caller's
' row, while Cancel leaves that row untouched.
Imports System.Windows.Forms
Public Class frmEditEmployeeTraining
    Inherits AddDialog

    Private _employeeID As Integer
    Private _trainingID As Integer


    Private _tblTrainingEvent As DataTable = Nothing

    ' edit one row from the employee training table
    Private _row As DataRow
    ''' <summary>
    ''' Validity period read from the training record; stays 0 if that lookup fails, which turns off
    ''' automatic expiration dates.
    ''' </summary>
    Private _expirationDays As Integer

    Friend Sub LoadDialog(ByVal row As DataRow, ByVal employeeName As String, ByVal trainingName As String)
        DialogBoxHeadingControl1.HeadingText = String.Format("{0}: {1}", employeeName, trainingName)
        DialogBoxHeadingControl1.SubHeadingText = String.Format("Please update the {0} training status for {1}. Changing the qualification date adds a record to the training history.", trainingName, employeeName)
        ' save the row
        _row = row
        ' try to load the specified row
        _employeeID = row.Item("EmployeeID")
        _trainingID = row.Item("TrainingID")

        ' Only the local row is replaced by the fresh database copy; _row keeps the caller's row
        ' so OK can write the edits back to it. If the lookup fails or returns nothing, the
        ' caller's values are shown.
        Try
            Dim tempSet As DataSet = MyGlobals.Employee.GetEmployeeTraining(_employeeID, _trainingID)
            If (Not IsNothing(tempSet) AndAlso (tempSet.Tables.Count > 0 AndAlso tempSet.Tables(0).Rows.Count > 0)) Then
                ' did we get any rows back ?
                row = tempSet.Tables(0).Rows(0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' load the expiration days variable
        Try
            _expirationDays = MyGlobals.Training.GetTrainingExpirationDays(_trainingID)
        Catch ex As Exception
        End Try

        DbDateTimePickerDateQualified.Value = row("DateQualified")
        DbDateTimePickerExpirationDate.Value = row("ExpirationDate")
        txtEmployeeTrainingNotes.Text = row("EmployeeTrainingNotes").ToString

        ' Attached after the initial fill, so loading the stored dates does not recompute the
        ' stored expiration date.
        AddHandler DbDateTimePickerDateQualified.ValueChanged, AddressOf DbDateTimePickerDateQualified_ValueChanged

        ' A missing qualification date is set after the handler is attached, so if the picker
        ' raises ValueChanged, the expiration date is derived from today.
        If Convert.IsDBNull(row("DateQualified")) Then
            ' set the date qualified to today
            DbDateTimePickerDateQualified.Value = Now.Date
        End If

        ' Mirrors the handler's enabling rule for the loaded values, since the handler may not
        ' have run.
        If Convert.IsDBNull(DbDateTimePickerDateQualified.Value) Then
            lblExpirationDateNotice.Visible = True
            DbDateTimePickerExpirationDate.Enabled = False
        Else
            lblExpirationDateNotice.Visible = False
            DbDateTimePickerExpirationDate.Enabled = True
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' update table
        ' update database

        Try
            bsEmployeeTraining.EndEdit()

            Dim dateQualified As DateTime
            Dim expirationDate As DateTime
            Dim notes As String
            ' A DBNull date leaves the DateTime default in the variable passed to UpdateTraining.
            ' The row below still receives the picker's DBNull.
            If (Not Convert.IsDBNull(DbDateTimePickerDateQualified.Value)) Then
                dateQualified = DbDateTimePickerDateQualified.Value
            End If
            If (Not Convert.IsDBNull(DbDateTimePickerExpirationDate.Value)) Then
                expirationDate = DbDateTimePickerExpirationDate.Value
            End If
            notes = txtEmployeeTrainingNotes.Text.Trim()
            MyGlobals.Employee.UpdateTraining(_employeeID, _trainingID, dateQualified, expirationDate, notes)

            ' update the passed in row with the latest edits
            _row("DateQualified") = DbDateTimePickerDateQualified.Value
            _row("ExpirationDate") = DbDateTimePickerExpirationDate.Value
            _row("EmployeeTrainingNotes") = txtEmployeeTrainingNotes.Text

            DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' On failure the dialog stays open with the edits intact.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' clear any edits and close dialog
        bsEmployeeTraining.CancelEdit()
        Me.Close()
    End Sub

    Private Sub DbDateTimePickerDateQualified_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Convert.IsDBNull(DbDateTimePickerDateQualified.Value) Then
            lblExpirationDateNotice.Visible = True
            DbDateTimePickerExpirationDate.Enabled = False
            DbDateTimePickerExpirationDate.Value = Convert.DBNull
        Else
            lblExpirationDateNotice.Visible = False
            DbDateTimePickerExpirationDate.Enabled = True
            ' For example, with 365 days, the expiration date becomes the qualification date plus
            ' 365 days at midnight. With 0 days, the user's entry is kept.
            If (_expirationDays > 0) Then
                DbDateTimePickerExpirationDate.Value = CDate(DbDateTimePickerDateQualified.Value).AddDays(_expirationDays).Date
            End If
        End If
    End Sub
End Class
