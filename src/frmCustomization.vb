''' <summary>
''' Dialog for customizing a view's fields. Setting ViewData titles the form and binds the list box
''' to the view's visible fields. Each button works on the selected field through the view data or
''' its Customization object, then rebinds the list so it shows the change. ViewData must be set
''' before any action runs, because every handler uses _viewData. The selection handler enables or
''' disables the buttons from the selected position and whether that field is built in.
''' </summary>
Public Class frmCustomization

    ''' <summary>
    ''' Assigned only through the write-only ViewData property, so it stays Nothing until a caller
    ''' sets it.
    ''' </summary>
    Dim _viewData As ViewDataBase

    Public WriteOnly Property ViewData() As ViewDataBase
        Set(ByVal value As ViewDataBase)
            _viewData = value

            ' For example, a ViewName of "Contacts" gives the title "Customize Contacts Fields".
            Me.Text = String.Format("Customize {0} Fields", _viewData.ViewName)

            LoadFieldsListBox()
        End Set
    End Property

    Private Sub LoadFieldsListBox()
        ' Replacing the DataSource rebuilds the items, so callers that care about the selection
        ' put it back by index afterwards.
        listBoxFields.DataSource = _viewData.GetVisibleViewFields()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub btnNewField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewField.Click
        AddField()
    End Sub

    Private Sub btnDeleteField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteField.Click
        DeleteField()
    End Sub

    Private Sub btnRenameField_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameField.Click
        RenameField()
    End Sub

    Private Sub btnMoveFieldUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveFieldUp.Click
        SwapFieldPositions(-1)
    End Sub

    Private Sub btnMoveFieldDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveFieldDown.Click
        SwapFieldPositions(1)
    End Sub

    ''' <summary>
    ''' A direction of -1 swaps with the item above and 1 swaps with the item below. At either end
    ''' otherIndex stays -1 and nothing happens. For example, with 5 items and index 2 selected,
    ''' moving up gives otherIndex 1: the selected field is set to position 1 and its neighbour to
    ''' position 2.
    ''' </summary>
    Private Sub SwapFieldPositions(ByVal direction As Integer)
        If IsNothing(listBoxFields.SelectedValue) = True Then
            Return
        End If

        Dim currentField As FieldInfo = CType(listBoxFields.SelectedValue, FieldInfo)
        Dim currentIndex As Integer = listBoxFields.SelectedIndex
        Dim otherField As FieldInfo = Nothing
        Dim otherIndex As Integer = -1

        If direction > 0 Then
            ' swap down

            If currentIndex < listBoxFields.Items.Count - 1 Then
                otherIndex = currentIndex + 1
            End If
        Else
            ' swap up

            If currentIndex > 0 Then
                otherIndex = currentIndex - 1
            End If
        End If

        If otherIndex > -1 AndAlso IsNothing(listBoxFields.Items(otherIndex)) = False Then
            ' swap current with other
            otherField = CType(listBoxFields.Items(otherIndex), FieldInfo)

            ' Both positions are written before the reload, so the rebound list already shows the
            ' swapped order.
            _viewData.Customization.SetFieldPosition(currentField.ColumnName, otherIndex)
            _viewData.Customization.SetFieldPosition(otherField.ColumnName, currentIndex)

            LoadFieldsListBox()
            ' The selection follows the moved field, and this also raises SelectedIndexChanged,
            ' which updates the move buttons for its new position.
            listBoxFields.SelectedIndex = otherIndex
        End If

    End Sub

    Private Sub AddField()
        Using frm As frmNewCustomColumn = New frmNewCustomColumn
            ' The list is reloaded only when AddCustomField succeeds; a failure is reported and
            ' leaves the list as it was.
            If frm.ShowDialog(_viewData) = Windows.Forms.DialogResult.OK Then
                Try
                    _viewData.AddCustomField(frm.FieldName, frm.FieldType)
                    LoadFieldsListBox()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End Using

    End Sub

    Private Sub DeleteField()
        If IsNothing(listBoxFields.SelectedValue) = True Then
            Return
        End If

        Dim selectedField As FieldInfo = CType(listBoxFields.SelectedValue, FieldInfo)

        ' This check also runs here because the handler may be called while the Delete button is
        ' still enabled.
        If selectedField.BuiltInField = True Then
            MsgBox("This is a built-in field and may not be deleted", MsgBoxStyle.Information)
            Return
        End If

        Dim msg As String
        msg = "WARNING" + vbNewLine + vbNewLine
        msg += "You are about to permanently delete this field and all associated data. This action is irreversible." + vbNewLine + vbNewLine
        msg += "Are you sure you wish to delete this field?"

        Dim result As MsgBoxResult
        ' DefaultButton2 makes No the default button, so pressing Enter does not delete the field.
        result = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question + _
                MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Delete Custom Field")

        If result = MsgBoxResult.Yes Then
            Try
                _viewData.DeleteCustomColumn(selectedField.ColumnName)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' The list is reloaded even after a failed delete, so it matches whatever the view
            ' data now holds.
            LoadFieldsListBox()
        End If

    End Sub

    Private Sub RenameField()
        If IsNothing(listBoxFields.SelectedValue) = True Then
            Return
        End If

        Dim selectedField As FieldInfo = CType(listBoxFields.SelectedValue, FieldInfo)
        Dim newFieldName As String

        newFieldName = InputBox("Please enter the new name of your field", "Rename Field", selectedField.FieldLabel)

        ' InputBox returns an empty string on Cancel, so cancelling, clearing the text or keeping
        ' the same label leaves the field unchanged.
        If String.IsNullOrEmpty(newFieldName) = True OrElse newFieldName = selectedField.FieldLabel Then
            Return
        End If

        _viewData.Customization.RenameCustomField(selectedField.ColumnName, newFieldName)
        Dim selIdx As Integer = listBoxFields.SelectedIndex
        LoadFieldsListBox()
        listBoxFields.SelectedIndex = selIdx


    End Sub

    Private Sub listBoxFields_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listBoxFields.SelectedIndexChanged
        ' Starts as True so that with no selection the Delete button ends up disabled.
        Dim isBuiltIn As Boolean = True

        If listBoxFields.SelectedIndex > -1 Then
            isBuiltIn = CType(listBoxFields.SelectedItem, FieldInfo).BuiltInField
        End If

        btnDeleteField.Enabled = Not isBuiltIn

        ' Down is allowed for any selection except the last item and Up for any except the first;
        ' with nothing selected (-1) both are disabled.
        btnMoveFieldDown.Enabled = listBoxFields.SelectedIndex > -1 AndAlso listBoxFields.SelectedIndex < listBoxFields.Items.Count - 1
        btnMoveFieldUp.Enabled = listBoxFields.SelectedIndex > 0

        btnRenameField.Enabled = listBoxFields.SelectedIndex > -1

    End Sub
End Class
