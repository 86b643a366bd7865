''' <summary>
''' Manages the UI for maintaining custom queries
''' <list>
''' When the user selects 'Add New', a new custom query with default settings is created in the database
''' with a name like 'New Query' and that query is in the combo as well as an entry in the sql table
''' When the user hits 'delete', the db entry is deleted and the query is removed from the combo
''' When the user hits edit, the user's custom query id is passed to the edit form. The name of the query is changed in the
''' combo if the user renames the query in the edit form
''' </list>
''' </summary>
Public Class QueryMaintenanceControl

    Private _comboQueries As ComboBox
    Private _viewData As ViewDataBase
    Private _viewType As ViewDataBase.ViewTypes

    Public Event QueryEdited(ByVal queryID As Integer)
    Public Event QueryDeleted(ByVal queryID As Integer)
    Public Event QueryAdded(ByVal queryID As Integer)

    ''' <summary>
    ''' Call once before any link is used, with a combo bound to a DataTable that has QueryID and
    ''' QueryName columns. Each call attaches another SelectedIndexChanged handler.
    ''' </summary>
    Friend Sub InitializeControl(ByVal combo As ComboBox, ByVal viewData As ViewDataBase, ByVal viewType As ViewDataBase.ViewTypes)
        _comboQueries = combo
        _viewData = viewData
        _viewType = viewType
        AddHandler _comboQueries.SelectedIndexChanged, AddressOf HandleComboChange

        EnableControls()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkLabelDelete.Click
        If Me._comboQueries.SelectedIndex > -1 Then
            Dim name As String = _comboQueries.Text
            ' Name and id are read before the row is deleted, because deleting changes the
            ' selection.
            Dim id As Integer = CInt(_comboQueries.SelectedValue)

            Dim msg As String = String.Format("You are about to delete the custom query titled:{0}{0}""{1}""{0}{0}This will not delete any data but the query will be removed. Are you sure you want to delete this query?", vbNewLine, name)
            Dim response As MsgBoxResult = MsgBox(msg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
            If response = MsgBoxResult.Yes Then
                ' The database delete runs first; if it throws, the combo is left as is and no
                ' event is raised.
                _viewData.Query.DeleteCustomQuery(id)

                'remove this from the combo
                Dim dtQueries As DataTable = CType(_comboQueries.DataSource, DataTable)
                ' This assumes the combo lists rows in the same order as the DataTable, with no
                ' sorting or filtering.
                dtQueries.Rows(_comboQueries.SelectedIndex).Delete()
                dtQueries.AcceptChanges()

                ' Deleting the last item leaves nothing selected, so edit and delete must be
                ' disabled again.
                EnableControls()
                RaiseEvent QueryDeleted(id)
            End If
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkLabelEdit.Click
        If Me._comboQueries.SelectedIndex > -1 Then
            Dim queryID As Integer = CInt(Me._comboQueries.SelectedValue)

            Using frm As New frmQueryDetails
                frm.InitializeEdit(_viewData, queryID)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    'update the combo
                    Dim row As DataRowView = CType(_comboQueries.SelectedItem, DataRowView)
                    row("QueryName") = frm.QueryName
                    ' Committing the row makes the combo show the new name.
                    row.Row.AcceptChanges() 'forces databinding update on text change

                    EnableControls()
                    RaiseEvent QueryEdited(frm.QueryID)
                End If
            End Using
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkLabelNew.Click
        Using frm As New frmQueryDetails
            frm.InitializeNew(_viewData, _viewType)
            Select Case frm.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    'add the new query to the query combo
                    Dim dtQueries As DataTable = CType(Me._comboQueries.DataSource, DataTable)
                    Dim row As DataRow = dtQueries.NewRow
                    row("QueryID") = frm.QueryID
                    row("QueryName") = frm.txtQueryName.Text
                    dtQueries.Rows.Add(row)

                    dtQueries.AcceptChanges()

                    'select the row just added
                    Me._comboQueries.SelectedIndex = dtQueries.Rows.Count - 1
                    EnableControls()

                    RaiseEvent QueryAdded(frm.QueryID)
                ' Other dialog results are ignored, so nothing is added and no event is raised.
                Case Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.Abort
                    Exit Select 'to safeguard for future enhancements of the dialog result enumeration
            End Select

        End Using
    End Sub

    Private Sub HandleComboChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.EnableControls()
    End Sub

    Friend Sub EnableControls()
        ' With an empty combo or no selection, the index is -1 and both links are disabled. The
        ' new link always stays enabled.
        Me.linkLabelDelete.Enabled = Me._comboQueries.SelectedIndex > -1
        Me.linkLabelEdit.Enabled = Me._comboQueries.SelectedIndex > -1
    End Sub
End Class
