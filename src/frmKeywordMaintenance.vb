' Edits the drop-down option list of one field, working on a copy of the combo box's keyword
' table. InitializeDialog must run before the form is used, because it sets the field, the combo
' box and the list box's data source that every later step reads. Add, Modify and Delete change
' rows in that copy and then call CompleteSave, which persists the table through
' MyGlobals.Employee.Keywords.SaveChanges and assigns it back to the combo box. EnableControls
' keeps _selectedKeyword and txtModifyDelete in step with the list box selection.
Imports System.Data.SqlClient

Public Class frmKeywordMaintenance

    ''' <summary>
    ''' Supplies the FieldID written into every row this form adds.
    ''' </summary>
    Dim _fieldInfo As FieldInfo
    Dim _hgComboBox As hgComboBox
    Dim _selectedKeyword As String
    Dim _modifiedKeyword As String


    Dim _dataHelper As DataHelper


    Public Sub InitializeDialog(ByVal fi As FieldInfo, ByVal hgCombo As hgComboBox)

        _fieldInfo = fi
        _hgComboBox = hgCombo

        Dim headingFormat As String = "Edit {0} Options"
        Dim subheadingFormat As String = "Add or remove items that appear in the {0} drop-down list"

        DialogBoxHeadingControl1.HeadingText = String.Format(headingFormat, fi.FieldLabel.Trim)
        DialogBoxHeadingControl1.SubHeadingText = String.Format(subheadingFormat, fi.FieldLabel.Trim)

        Dim textInText As String

        ' Binding a copy keeps edits away from the combo box's own table until CompleteSave
        ' assigns the saved copy back.
        Me.ListBoxKeywords.DataSource = _hgComboBox.KeywordsTable.Copy()
        Me.ListBoxKeywords.DisplayMember = "OptionValue"

        textInText = _hgComboBox.ComboBox1.Text

        ' Text typed in the combo box is offered as a new entry only when the list does not
        ' already hold it, e.g. "Blue" typed while the list has only "Red".
        If Not (String.IsNullOrEmpty(textInText)) AndAlso Me.ListBoxKeywords.FindStringExact(textInText) = -1 Then
            Me.txtNewKeyword.Text = textInText
        End If

    End Sub

    Public Property SelectedKeyword() As String
        Get
            Return _selectedKeyword
        End Get
        Set(ByVal value As String)
            _selectedKeyword = value
        End Set
    End Property


    Public Property ModifiedKeyword() As String
        Get
            Return _modifiedKeyword
        End Get
        Set(ByVal value As String)
            _modifiedKeyword = value
        End Set
    End Property


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' When nothing is selected, the earlier _selectedKeyword is kept and shown again rather than
    ''' cleared.
    ''' </summary>
    Private Sub EnableControls()
        Dim selectedRow As DataRowView

        selectedRow = CType(ListBoxKeywords.SelectedItem, DataRowView)

        If Not (IsNothing(selectedRow)) Then
            _selectedKeyword = selectedRow.Row("OptionValue").ToString()
        End If

        txtModifyDelete.Text = _selectedKeyword

    End Sub

    Private Sub ListBoxKeywords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxKeywords.SelectedIndexChanged
        EnableControls()
    End Sub

    Private Sub frmKeywordMaintenance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
    End Sub

    Private Sub frmKeywordMaintenance_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        ' KeyPreview is on, so Delete removes the selected entry whichever control has focus, except
        ' while a text box has focus.
        If e.KeyCode = Keys.Delete AndAlso Not TypeOf Me.ActiveControl Is TextBoxBase Then
            DeleteSelectedItem()
        End If

    End Sub

    Private Sub frmKeywordMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        EnableControls()
        Me.txtNewKeyword.Focus()
    End Sub

    ''' <summary>
    ''' Saves even when no row was selected, and clears txtModifyDelete afterwards because
    ''' EnableControls can refill it with the stale keyword.
    ''' </summary>
    Private Sub DeleteSelectedItem()
        Dim selectedRow As DataRowView

        selectedRow = CType(ListBoxKeywords.SelectedItem, DataRowView)

        If Not (IsNothing(selectedRow)) Then
            ' Marks the row deleted, and the bound view then stops showing it; SaveChanges
            ' receives the deletion through the row state.
            selectedRow.Delete()
        End If
        CompleteSave()

        Me.EnableControls()
        txtModifyDelete.Text = String.Empty

    End Sub

    Private Sub linkDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        DeleteSelectedItem()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        Dim NewKeyword As String = txtNewKeyword.Text

        If (String.IsNullOrEmpty(NewKeyword)) Then
            Exit Sub
        End If

        ' FindStringExact ignores case, so "red" counts as a duplicate of "Red"; a duplicate adds
        ' nothing and leaves the text box filled, yet CompleteSave still runs.
        If Me.ListBoxKeywords.FindStringExact(NewKeyword) = -1 Then
            Dim dataTable = CType(ListBoxKeywords.DataSource, DataTable)
            Dim dr As DataRow = Nothing

            dr = dataTable.NewRow()
            dr("FieldID") = _fieldInfo.FieldID
            dr("OptionValue") = NewKeyword
            dataTable.Rows.Add(dr)

            EnableControls()

            Me.txtNewKeyword.Text = String.Empty
            Me.txtNewKeyword.Focus()

        End If
        CompleteSave()

    End Sub

    ''' <summary>
    ''' The combo box receives the table only when SaveChanges returns without throwing; any
    ''' exception is shown as a message and the edited copy stays bound to the list.
    ''' </summary>
    Private Sub CompleteSave()


        Try
            Dim keywordTable As DataTable = CType(Me.ListBoxKeywords.DataSource, DataTable)

            MyGlobals.Employee.Keywords.SaveChanges(keywordTable)
            _hgComboBox.KeywordsTable = keywordTable

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteSelectedItem()

    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        ModifySelectedItem()
    End Sub

    ''' <summary>
    ''' A rename is a delete followed by an add, so the renamed entry becomes a new row at the end
    ''' of the table.
    ''' </summary>
    Private Sub ModifySelectedItem()
        Dim selectedRow As DataRowView
        Dim modified As String

        _modifiedKeyword = txtModifyDelete.Text
        selectedRow = CType(ListBoxKeywords.SelectedItem, DataRowView)

        modified = ModifiedKeyword
        ' Empty text leaves the selected row untouched, since the check comes before the delete.
        If (String.IsNullOrEmpty(modified)) Then
            Exit Sub
        End If

        If Not (IsNothing(selectedRow)) Then
            selectedRow.Delete()
        End If

        ' The old row no longer shows once deleted, so a change only in case is re-added; text
        ' that matches another remaining entry leaves just the deletion.
        If Me.ListBoxKeywords.FindStringExact(modified) = -1 Then
            Dim dataTable = CType(ListBoxKeywords.DataSource, DataTable)
            Dim dr As DataRow = Nothing

            dr = dataTable.NewRow()

            dr("FieldID") = _fieldInfo.FieldID
            dr("OptionValue") = modified
            dataTable.Rows.Add(dr)

            Me.txtNewKeyword.Text = String.Empty
            Me.txtNewKeyword.Focus()
        End If

        EnableControls()
        CompleteSave()

    End Sub

End Class
