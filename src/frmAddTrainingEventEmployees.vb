''' <summary>
''' Lets the user choose which employees belong to a training event. ShowDialog loads the event's
''' current employees from GetEmployees into both _selectedEmployees and the list box. It then fills
''' the grid from GetExpiringEmployees for the training, using the chosen date and the negated
''' checkbox state. The add and remove buttons move entries between the grid and the list, and
''' AddEmployee skips duplicate IDs. On OK, UpdateSelectedEmployees makes the loaded table match the
''' list, and the edited dataset is passed to UpdateEmployees.
''' </summary>
Public Class frmAddTrainingEventEmployees
    Private _TrainingEventID As Integer
    Private _trainingID As Integer
    Private _bs As BindingSource
    Private _selectedEmployees As DataSet
    ''' <summary>
    ''' Stays False until just before the first load, so LoadEmployeeList ignores control events
    ''' raised while ShowDialog is still setting up.
    ''' </summary>
    Private _formLoaded As Boolean

    Overloads Function ShowDialog(ByVal TrainingEventID As Integer, ByVal trainingID As Integer, ByVal TrainingEventName As String) As DialogResult
        _TrainingEventID = TrainingEventID
        _trainingID = trainingID

        Try
            ' This dataset is edited in place and sent back on OK. If loading fails, the dialog
            ' returns Cancel without ever being shown.
            _selectedEmployees = MyGlobals.TrainingEvent.GetEmployees(_TrainingEventID)

            For Each row As DataRow In _selectedEmployees.Tables(0).Rows
                AddEmployee(row)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
            Return System.Windows.Forms.DialogResult.Cancel
        End Try

        ' Setting the date raises ValueChanged, but _formLoaded is still False, so that handler's
        ' reload is skipped and the explicit call below does the single load.
        DateTimeExpiration.Value = Now.Date.AddMonths(3)

        _formLoaded = True
        LoadEmployeeList()

        Return MyBase.ShowDialog()
    End Function


    Private Sub LoadEmployeeList()
        If Not _formLoaded Then Return

        Dim ds As DataSet = Nothing

        Try
            ' If the query throws, ds stays Nothing and the grid keeps whatever source it already
            ' had.
            ds = MyGlobals.TrainingEvent.GetExpiringEmployees(_trainingID, DateTimeExpiration.Value.Date, Not chkFilterByDays.Checked)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        If Not IsNothing(ds) Then
            DataGridViewEmployees.AutoGenerateColumns = True
            _bs = New BindingSource(ds, ds.Tables(0).TableName)
            DataGridViewEmployees.DataSource = _bs
            SetupGridView(DataGridViewEmployees, MyGlobals.TrainingEvent.GetAllFields)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both the checkbox and the date picker, so a change to either reloads the
    ''' grid and re-enables the picker to match the checkbox.
    ''' </summary>
    Private Sub chkFilterByDays_CheckedChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles chkFilterByDays.CheckedChanged, _
                                                       DateTimeExpiration.ValueChanged

        LoadEmployeeList()
        EnableControls()
    End Sub


    Private Sub EnableControls()
        DateTimeExpiration.Enabled = chkFilterByDays.Checked
    End Sub


    Private Sub AddEmployee(ByVal row As DataRow)

        ' Make sure we don't have a duplicate employee in the list
        For Each e As EmployeeInfo In ListBoxSelected.Items
            ' Match by EmployeeID, so Add and Add All never list the same employee twice,
            ' including employees already loaded for the event.
            If e.EmployeeID = CInt(row("EmployeeID")) Then
                Exit Sub
            End If
        Next

        ListBoxSelected.Items.Add(New EmployeeInfo(CInt(row("EmployeeID")), row("EmployeeName").ToString))
    End Sub


    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim row As DataRow

        For index As Integer = 0 To DataGridViewEmployees.SelectedRows.Count - 1
            row = CType(DataGridViewEmployees.SelectedRows(index).DataBoundItem, DataRowView).Row

            AddEmployee(row)
        Next
    End Sub


    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click
        Dim row As DataRow

        For Each gridrow As DataGridViewRow In DataGridViewEmployees.Rows
            ' Rows with no bound item, such as a new-row placeholder, are skipped.
            If Not IsNothing(gridrow.DataBoundItem) Then
                row = CType(gridrow.DataBoundItem, DataRowView).Row

                AddEmployee(row)
            End If
        Next
    End Sub


    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Only the single item at SelectedIndex is removed.
        If ListBoxSelected.SelectedIndex > -1 Then
            ListBoxSelected.Items.RemoveAt(ListBoxSelected.SelectedIndex)
        End If
    End Sub


    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        ListBoxSelected.Items.Clear()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not IsNothing(_selectedEmployees) Then
            UpdateSelectedEmployees()

            MyGlobals.TrainingEvent.UpdateEmployees(_TrainingEventID, _selectedEmployees)
        End If

        Me.Close()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub


    Private Sub UpdateSelectedEmployees()
        Dim theTable As DataTable = _selectedEmployees.Tables(0)
        Dim selected As Boolean
        Dim id As Integer

        ' Set the Primary Key column for the selections
        Dim col(0) As DataColumn
        col(0) = theTable.Columns("EmployeeID")
        ' The key makes Rows.Find below work, and it throws if the loaded table holds the same
        ' EmployeeID twice.
        theTable.PrimaryKey = col

        ' Loop over the employee list, deleting any rows that are not 
        ' explicitly selected
        For index As Integer = 0 To theTable.Rows.Count - 1
            id = theTable.Rows(index)("EmployeeID")
            ' The flag stays True only when no list entry has this ID, and only such rows are
            ' deleted. For example, with table IDs 5 and 7 and list IDs 7 and 9, row 5 is deleted
            ' and row 9 is added below.
            selected = True

            For Each emp As EmployeeInfo In ListBoxSelected.Items
                If emp.EmployeeID = id Then
                    selected = False
                End If
            Next

            If selected Then
                theTable.Rows(index).Delete()
            End If
        Next

        ' Loop over the selected employees, look up each row
        ' and add it if it doesn't already exist
        For Each emp As EmployeeInfo In ListBoxSelected.Items
            If IsNothing(theTable.Rows.Find(emp.EmployeeID)) Then
                ' New rows get only EmployeeID, and every other column keeps its default.
                Dim row As DataRow = theTable.NewRow
                row("EmployeeID") = emp.EmployeeID
                theTable.Rows.Add(row)
            End If
        Next
    End Sub

End Class
