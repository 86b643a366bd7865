Public Class AddEmployeeTrainingControl

    Private _employeeID As Integer
    Private _dsTrainingNotTaken As DataSet = Nothing

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub DbDateTimePickerDateQualified_ValueChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles DbDateTimePickerDateQualified.ValueChanged


        ' Clearing the qualified date also clears the expiry.
        If Convert.IsDBNull(DbDateTimePickerDateQualified.Value) Then
            DbDateTimePickerExpirationDate.Value = Convert.DBNull
            Exit Sub
        End If
        Dim expireInDays As Integer = GetTrainingExpirationDays()
        Dim expirationDate As DateTime
        ' With no validity period (0 or null), any expiry already entered is left unchanged.
        If expireInDays > 0 Then
            ' Expiry is the qualified date plus the course's validity, e.g. qualified on day D
            ' with 365 days gives D + 365.
            expirationDate = CDate(DbDateTimePickerDateQualified.Value).AddDays(CDbl(expireInDays))
            DbDateTimePickerExpirationDate.Value = expirationDate
        End If


    End Sub

    Private Function GetTrainingExpirationDays() As Integer
        Dim expireInDays As Integer
        ' Identifies the number of days that the training is valid.
        If Not IsNothing(bsTraining) AndAlso Not IsNothing(bsTraining.Current) Then
            Dim rowView As DataRowView = CType(bsTraining.Current, DataRowView)
            Dim expireInDaysObject As Object = rowView.Row("ExpiresInDays")
            ' A null ExpiresInDays gives 0, which means no automatic expiry.
            If Convert.IsDBNull(expireInDaysObject) Then
                Return expireInDays
            Else
                Return CInt(expireInDaysObject)
            End If
        End If
        Return expireInDays
    End Function
    Friend Sub Initialize(ByVal employeeID As Integer)
        ' Only the first call with a nonzero ID loads the courses and adds the bindings; any later
        ' call just refreshes the details panel state.
        If _employeeID = 0 Then
            _employeeID = employeeID

            Me.DbDateTimePickerDateQualified.Value = Nothing
            Me.DbDateTimePickerExpirationDate.Value = Nothing

            ' set up the check list box
            Try
                ' get the training that the employee does not already have.
                _dsTrainingNotTaken = MyGlobals.Employee.GetTrainingNotTaken(_employeeID)
                Dim dt As DataTable = _dsTrainingNotTaken.Tables(0)

                ' Add new columns for the user to set that apply to each item in the checklist.
                dt.Columns.Add(New DataColumn("DateQualified", GetType(Date)))
                dt.Columns.Add(New DataColumn("ExpirationDate", GetType(Date)))
                dt.Columns.Add(New DataColumn("EmployeeTrainingNotes", GetType(String)))

                Me.CheckedListBoxTraining.DataSource = dt.DataSet.Tables(0)

                Me.CheckedListBoxTraining.DisplayMember = "TrainingName"
                Me.CheckedListBoxTraining.ValueMember = "TrainingId"

                bsTraining.DataSource = dt

                lblSelectedTraining.DataBindings.Add(New Binding("Text", bsTraining, "TrainingName"))
                DbDateTimePickerDateQualified.DataBindings.Add( _
                    New Binding("Value", bsTraining, "DateQualified"))
                DbDateTimePickerExpirationDate.DataBindings.Add( _
                    New Binding("Value", bsTraining, "ExpirationDate"))
                txtComments.DataBindings.Add( _
                    New Binding("Text", bsTraining, "EmployeeTrainingNotes"))


                If Me.CheckedListBoxTraining.Items.Count > 0 Then
                    ' Selecting the first course makes a row current, so the details panel has
                    ' something to show.
                    Me.CheckedListBoxTraining.SelectedIndex = 0
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
        EnableControls()

    End Sub

    Private Sub CheckedListBoxTraining_ItemCheck(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.ItemCheckEventArgs) _
        Handles CheckedListBoxTraining.ItemCheck
        EnableControls()
        If e.Index = Me.CheckedListBoxTraining.SelectedIndex Then
            PanelDetails.Enabled = (e.NewValue = CheckState.Checked)
        End If

        Me.DbDateTimePickerDateQualified.DataBindings.Clear()
        Me.DbDateTimePickerExpirationDate.DataBindings.Clear()

        DbDateTimePickerDateQualified.DataBindings.Add( _
                            New Binding("Value", bsTraining, "DateQualified"))
        DbDateTimePickerExpirationDate.DataBindings.Add( _
            New Binding("Value", bsTraining, "ExpirationDate"))

    End Sub

    Private Sub CheckedListBoxTraining_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedListBoxTraining.SelectedIndexChanged
        If bsTraining.Count > 0 Then
            ' Moves the binding source to the row for the selected course, so the details panel
            ' edits that course's row.
            bsTraining.Position = bsTraining.Find("TrainingId", _
                Me.CheckedListBoxTraining.SelectedValue)
        End If
        EnableControls()
    End Sub

    Private Sub EnableControls()
        PanelDetails.Visible = Not IsNothing(bsTraining.Current)
        Dim selectedIndex As Integer = Me.CheckedListBoxTraining.SelectedIndex
        ' The details can be seen for any current course but can only be edited once that course
        ' is ticked.
        PanelDetails.Enabled = (selectedIndex > -1 AndAlso Me.CheckedListBoxTraining.GetItemChecked(selectedIndex))
    End Sub
    Friend Sub SaveChanges()
        Try
            ' get the index of each checked training.
            Dim index As Integer
            For Each index In CheckedListBoxTraining.CheckedIndices
                ' get the row in the table per the index.
                Dim row As DataRow = CType(bsTraining.DataSource, DataTable).Rows(index)
                Dim trainingID As Integer = CInt(row("TrainingID"))

                ' get the date the training expires. If not specified by user, this will come 
                ' back as DBNull.
                Dim expirationDate As Date = Nothing
                ' A blank date stays as Date's default value (Nothing), which is passed on to
                ' AddTraining.
                If Not Convert.IsDBNull(row("ExpirationDate")) Then
                    expirationDate = CDate(row("ExpirationDate"))
                End If

                ' get the date the training was qualified by the user.
                Dim dateQualifed As Date = Nothing
                If Not Convert.IsDBNull(row("DateQualified")) Then
                    dateQualifed = CDate(row("DateQualified"))
                End If

                Dim comments As String = row("EmployeeTrainingNotes").ToString
                ' the data returned by ExpirationDate and Date qualified may be Nothing
                ' per the user not specifying a data.
                MyGlobals.Employee.AddTraining(_employeeID, trainingID, dateQualifed, _
                    expirationDate, comments)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
