''' <summary>
''' Backs a details panel for training events, editing records through the inherited
''' ParentBindingSource. The toolbar Save button routes to SaveChanges. AddRecord commits pending
''' edits, gathers values in an add dialog, appends a row to the binding source, fills it from the
''' dialog and commits again. The Edit button opens an edit dialog for the current record.
''' SetTitleText fills the heading and a training-name label from whichever row the binding source
''' has current.
''' </summary>
Public Class TrainingEventDetailsInfoPanel
    Private Sub SaveToolButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Me.SaveChanges()
    End Sub

    ''' <summary>
    ''' Pending edits are committed before the dialog opens and again before the row is added, so
    ''' the new record is never saved together with half-finished edits. If the dialog is cancelled,
    ''' nothing is added.
    ''' </summary>
    Friend Overrides Sub AddRecord()
        'Commit any dirty data
        SavePendingChanges()

        'Present user with dialog to create training event
        Using newTrainingEventDialog As New frmAddTrainingEvent()
            newTrainingEventDialog.Initialize()

            Dim result As DialogResult

            result = newTrainingEventDialog.ShowDialog(Me.ParentForm)

            If result = Windows.Forms.DialogResult.OK Then
                'Create new Training Event record
                Try
                    'Commit any dirty data
                    SavePendingChanges()

                    Try
                        Dim newRowView As DataRowView = CType(Me.ParentBindingSource.AddNew(), DataRowView)
                        ' Mono's AddNew leaves the position on the old row; the new row is made current here.
                        Me.ParentBindingSource.Position = Me.ParentBindingSource.IndexOf(newRowView)
                        Dim newRow As DataRow = newRowView.Row

                        ' SetAdded is only allowed on a row in the Unchanged state, hence the
                        ' check. It marks the row for insertion on the next save.
                        If newRow.RowState = DataRowState.Unchanged Then
                            newRow.SetAdded()
                        End If

                        'Highlight first available editable field
                        HighlightDefaultTextBox()
                    Catch eAddNew As Exception
                        MsgBox(eAddNew.Message)
                        ' If the row cannot be added, leave without touching any fields.
                        Exit Sub
                    End Try

                    'Set fields
                    Dim currentRow As DataRow

                    ' This relies on the new row having been made current above. Otherwise the
                    ' dialog values would overwrite the previously selected record.
                    currentRow = CType(Me.ParentBindingSource.Current, DataRowView).Row
                    currentRow("TrainingID") = CInt(newTrainingEventDialog.comboTrainings.SelectedValue)
                    currentRow("TrainingEventName") = newTrainingEventDialog.txtTrainingEventName.Text
                    currentRow("TrainingEventNotes") = newTrainingEventDialog.txtTrainingEventNotes.Text
                    currentRow("TrainingEventDate") = newTrainingEventDialog.DateTimePickerTrainingEventDate.Value
                    ' The training name is copied in too, so the title label can show it without
                    ' reloading the data.
                    currentRow("TrainingName") = newTrainingEventDialog.comboTrainings.Text

                    'Commit any dirty data
                    SavePendingChanges()

                    'Highlight first available editable field
                    HighlightDefaultTextBox()

                    'Refresh the data
                    Me.ParentBindingSource.CurrencyManager.Refresh()

                    'Highlight first available editable field
                    HighlightDefaultTextBox()
                Catch errorInTrainingEventDetails As Exception
                    ' Any failure while filling or saving the row is only reported. A row that was
                    ' already added stays in the binding source.
                    MsgBox(errorInTrainingEventDetails.Message)
                End Try
            End If
        End Using
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        'Commit any dirty data
        SavePendingChanges()

        'Get current selection
        Dim currentTrainingEventID As Integer = Me.ParentRecordID

        ' Records with an ID of zero or below are skipped, as are rows whose TrainingID is DBNull.
        ' In those cases the button does nothing.
        If currentTrainingEventID > 0 Then
            Dim currentRow As DataRow
            Dim currentTrainingID As Integer

            currentRow = CType(Me.ParentBindingSource.Current, DataRowView).Row

            If Not Convert.IsDBNull(currentRow("TrainingID")) Then
                currentTrainingID = CInt(currentRow("TrainingID"))

                Using editTrainingEvent As New frmEditTrainingEvent()
                    editTrainingEvent.ShowDialog(currentTrainingEventID, currentTrainingID, Me.ParentDisplayName)
                End Using
            End If
        End If
    End Sub

    Protected Overrides Sub SetTitleText(ByVal titleText As String)
        If String.IsNullOrEmpty(titleText) Then
            Me.InfoPanelHeadingControl1.HeadingText = "No Training Event selected"
        Else
            ' Ampersands are doubled so the heading shows them literally instead of treating them
            ' as mnemonic markers, e.g. "A & B" becomes "A && B" and displays as "A & B".
            Me.InfoPanelHeadingControl1.HeadingText = "Details for " & titleText.Replace("&", "&&")
        End If

        Dim trainingName As String = String.Empty
        ' The label stays empty unless the current item is a DataRowView whose table has a
        ' TrainingName column.
        If (Me.HaveCurrentRecord) AndAlso (TypeOf (Me.ParentBindingSource.Current) Is DataRowView) Then
            Dim currentView As DataRowView = CType(Me.ParentBindingSource.Current, DataRowView)
            If (Not IsNothing(currentView.Row)) AndAlso (currentView.Row.Table.Columns.Contains("TrainingName")) Then
                trainingName = currentView("TrainingName").ToString()
            End If
        End If
        ' An empty name leaves the label blank rather than showing the prefix alone.
        If (Not String.IsNullOrEmpty(trainingName)) Then
            trainingName = String.Format("This event is for training: {0}", trainingName)
        End If
        Me.lblTrainingName.Text = trainingName
    End Sub
End Class
