' Lets the user tick employees who lack a given training and enter details for each, then saves
' one training record per ticked employee. LoadDialog must be called first: it reads the
' training's expiration days and name, fills the checked list with employee names, and binds the
' detail controls to the same table through the binding source. Selecting a list item moves the
' binding source to the matching row, and the details panel is shown only while that item is
' checked. OK saves every checked row and closes the dialog.
Imports System.Windows.Forms

Public Class frmAddTrainingEmployees
    Inherits AddDialog

    Private _trainingID As Integer
    Private _tblEmployeesWithoutTraining As DataTable
    Private _trainingExpirationDays As Integer
    Private _trainingName As String

    Friend Sub LoadDialog(ByVal trainingID As Integer)
        _trainingID = trainingID

        ' Used when the qualification date changes to fill in the expiration date; zero or less
        ' turns that off.
        _trainingExpirationDays = MyGlobals.Training.GetTrainingExpirationDays(_trainingID)
        _trainingName = MyGlobals.Training.GetTrainingName(_trainingID)
        If Not String.IsNullOrEmpty(_trainingName) Then
            DialogBoxHeadingControl1.HeadingText = _trainingName
        End If

        Dim ds As DataSet = Nothing
        Try
            ' If this fails, the message is shown and loading stops, leaving the list empty.
            ds = MyGlobals.Training.GetEmployeesWithoutTraining(_trainingID)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        If (Not IsNothing(ds)) Then
            _tblEmployeesWithoutTraining = ds.Tables(0)
        End If

        ' Names are added in row order, so list index i is row i; the selection handler and
        ' SaveChanges both rely on this.
        For i As Integer = 0 To _tblEmployeesWithoutTraining.Rows.Count - 1
            CheckedListBoxEmployees.Items.Add(_tblEmployeesWithoutTraining.Rows(i).Item("EmployeeName").ToString())
        Next

        bsEmployeeTraining.DataSource = _tblEmployeesWithoutTraining


        ' Edits in these controls are written back into the current row, which is what SaveChanges
        ' later reads.
        lblSelectedEmployee.DataBindings.Add(New Binding("Text", bsEmployeeTraining, "EmployeeName"))
        txtEmployeeTrainingNotes.DataBindings.Add(New Binding("Text", bsEmployeeTraining, "EmployeeTrainingNotes"))
        DbDateTimePickerDateQualified.DataBindings.Add(New Binding("Value", bsEmployeeTraining, "DateQualified"))
        DbDateTimePickerExpirationDate.DataBindings.Add(New Binding("Value", bsEmployeeTraining, "ExpirationDate"))

        If CheckedListBoxEmployees.Items.Count > 0 Then
            ' Setting the selection raises SelectedIndexChanged, which moves the binding source to
            ' row 0.
            CheckedListBoxEmployees.SelectedIndex = 0
        End If
    End Sub

    Private Sub EnableControls()
        PanelDetails.Visible = CheckedListBoxEmployees.GetItemChecked(CheckedListBoxEmployees.SelectedIndex)
    End Sub

    Private Sub CheckedListBoxEmployees_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBoxEmployees.ItemCheck
        'The check state has not changed yet, so use the new value
        If e.Index = CheckedListBoxEmployees.SelectedIndex Then
            ' Only the selected item affects the panel, because the panel shows that item's
            ' details.
            PanelDetails.Visible = (e.NewValue = CheckState.Checked)
        End If
    End Sub

    Private Sub CheckedListBoxEmployees_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckedListBoxEmployees.MouseClick
    End Sub

    Private Sub CheckedListBoxTraining_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBoxEmployees.SelectedIndexChanged
        ' List order mirrors table order, so the list index can serve directly as the row
        ' position.
        bsEmployeeTraining.Position = CheckedListBoxEmployees.SelectedIndex
        EnableControls()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' SaveChanges shows its own errors and does not rethrow, so OK is returned either way.
        SaveChanges()
        MyBase.DialogResult = System.Windows.Forms.DialogResult.OK
        MyBase.Close()
    End Sub

    Private Sub SaveChanges()
        Try
            'Loop Through the checked indexes
            For Each index As Integer In CheckedListBoxEmployees.CheckedIndices
                'Get the row from the original data table that matches this index.
                Dim row As DataRow = _tblEmployeesWithoutTraining.Rows(index)

                'Get the employeeID
                Dim employeeId As Integer = row.Item("EmployeeID")

                'Get the expiration date
                Dim dateExpires As DateTime = Nothing
                ' A DBNull date leaves the variable at Nothing, which for DateTime is
                ' DateTime.MinValue, and that value is passed on.
                If Not Convert.IsDBNull(row.Item("ExpirationDate")) Then
                    dateExpires = row.Item("ExpirationDate")
                End If

                'Get the date qualified
                Dim dateQualified As DateTime = Nothing
                If Not Convert.IsDBNull(row.Item("DateQualified")) Then
                    dateQualified = row.Item("DateQualified")
                End If

                'Get the notes
                Dim trainingNotes As String = row.Item("EmployeeTrainingNotes").ToString()

                ' Rows are saved one at a time; an exception ends the loop, so earlier rows stay
                ' saved and later ones are skipped.
                MyGlobals.Employee.AddTraining(employeeId, _trainingID, dateQualified, dateExpires, trainingNotes)

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DbDateTimePickerDateQualified_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DbDateTimePickerDateQualified.ValueChanged
        ' Clearing the qualification date also clears the expiration date.
        If Convert.IsDBNull(DbDateTimePickerDateQualified.Value) Then
            DbDateTimePickerExpirationDate.Value = Convert.DBNull
        Else
            If _trainingExpirationDays > 0 Then
                ' For example, with 90 expiration days, the expiration date becomes 90 days after
                ' the qualification date, and through its binding that value reaches the row.
                DbDateTimePickerExpirationDate.Value = CDate(DbDateTimePickerDateQualified.Value).AddDays(_trainingExpirationDays)
            End If
        End If

    End Sub
End Class
