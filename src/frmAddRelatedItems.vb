''' <summary>
''' A dialog for choosing related items: rows move between an "All" list and a "Selected" list, each
''' bound to a DataTable keyed on one integer column. LoadDialog must run first. It sets the keys,
''' keeps a copy of the selected data, hides already-selected rows from the "All" table and binds
''' both list boxes. The four move buttons share one handler that calls MoveRows, which copies rows
''' into the target table, removes them from the source and accepts changes on both. RevisedData
''' then compares the bound "Selected" table with the stored copy and returns that copy with
''' deletions and additions marked.
''' </summary>
Public Class frmAddRelatedItems

    'add & remove all - only clicking "OK" result in the changes being saved
    'Move from the "All" list box to the "Selected" list box

#Region "declarations"

    ''' <summary>
    ''' Key column name saved by LoadDialog; MoveRows and RevisedData read it to match rows.
    ''' </summary>
    Private _valuemember As String
    ''' <summary>
    ''' Copy of the selected data taken before any move; RevisedData edits it into the set of
    ''' changes.
    ''' </summary>
    Private _selectedData As DataSet

#End Region

#Region "Properties"

    ''' <summary>
    ''' Rows.Find on both tables depends on the primary keys that LoadDialog set, and the copy
    ''' carries that schema.
    ''' </summary>
    Friend ReadOnly Property RevisedData() As DataSet
        Get
            Dim allData As DataTable
            Dim selectedData As DataTable
            Try
                allData = _selectedData.Tables(0)
                selectedData = CType(ListBoxSelected.DataSource, DataTable)

                'checking the items that have been deleted from the selected items
                Dim i As Integer
                ' Example: the copy holds keys 1, 2, 3 and the list now shows 2, 3, 5. Here row 1
                ' is marked deleted, and the next loop imports row 5 as added.
                For i = 0 To allData.Rows.Count - 1
                    Dim valueKey As Integer = allData.Rows(i).Item(_valuemember)
                    If IsNothing(selectedData.Rows.Find(valueKey)) Then allData.Rows(i).Delete()
                Next

                'checking the items that have been added into the selected items
                Dim x As Integer
                For x = 0 To selectedData.Rows.Count - 1
                    Dim valueKey As Integer = selectedData.Rows(x).Item(_valuemember)
                    If IsNothing(allData.Rows.Find(valueKey)) Then
                        Dim dr As DataRow = selectedData.Rows(x)
                        ' SetAdded needs an Unchanged row, which MoveRows leaves after
                        ' AcceptChanges. ImportRow keeps the row state, so the copy records the
                        ' row as an insert.
                        dr.SetAdded()
                        allData.ImportRow(dr)
                    End If
                Next

            Catch ex As Exception
                ' On error the copy is still returned, with whatever marks were made before the
                ' failure.
                MsgBox(ex.Message)
            End Try
            Return _selectedData
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Binds and edits the passed tables in place, and reads key values as Integer.
    ''' </summary>
    Friend Sub LoadDialog(ByVal allData As DataSet, ByVal selectedData As DataSet, _
        ByVal displayMember As String, ByVal valueMember As String, _
            ByVal headingText As String, ByVal subHeadingText As String, _
                ByVal friendlyDataName As String)

        Dim dt_allData As DataTable
        Dim dt_selectedData As DataTable
        Try
            DialogBoxHeadingControl1.HeadingText = headingText
            DialogBoxHeadingControl1.SubHeadingText = subHeadingText
            groupBoxAll.Text = "All " & friendlyDataName
            groupBoxSelected.Text = "Selected " & friendlyDataName
            dt_allData = allData.Tables(0)
            dt_selectedData = selectedData.Tables(0)

            ' A duplicate value in the key column makes this assignment throw, which the Catch
            ' below reports.
            SetPrimaryKey(dt_allData, valueMember)
            SetPrimaryKey(dt_selectedData, valueMember)

            'store a copy of the selected Items
            _selectedData = selectedData.Copy
            'hide selected items from all items list
            Dim i As Integer
            ' Delete only marks these rows; AcceptChanges afterwards removes them so they never
            ' appear in the "All" list.
            For i = 0 To dt_allData.Rows.Count - 1
                Dim valueKey As Integer = dt_allData.Rows(i).Item(valueMember)
                If Not IsNothing(dt_selectedData.Rows.Find(valueKey)) Then _
                    dt_allData.Rows(i).Delete()
            Next
            allData.AcceptChanges()

            _valuemember = valueMember
            ListBoxAll.DataSource = allData.Tables(0)
            ListBoxAll.DisplayMember = displayMember
            ListBoxAll.ValueMember = valueMember
            ListBoxSelected.DataSource = selectedData.Tables(0)
            ListBoxSelected.DisplayMember = displayMember
            ListBoxSelected.ValueMember = valueMember
            ' Clears the default selection so Add and Remove do nothing until the user picks a
            ' row.
            ListBoxSelected.SelectedIndex = -1
            ListBoxAll.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SetPrimaryKey(ByVal tbl As DataTable, ByVal columnName As String)
        Dim listKey(0) As DataColumn
        listKey(0) = tbl.Columns(columnName)
        tbl.PrimaryKey = listKey
    End Sub

#End Region

#Region "eventhandlers"

    ''' <summary>
    ''' One handler for all four buttons; sender decides the direction and whether every row or only
    ''' the selected rows move.
    ''' </summary>
    Private Sub btnAddAll_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAddAll.Click, _
            btnRemoveAll.Click, btnRemove.Click, btnAdd.Click
        Try
            If sender Is btnAddAll Then
                MoveRows(ListBoxAll, ListBoxSelected, True)
            ElseIf sender Is btnAdd Then
                MoveRows(ListBoxAll, ListBoxSelected, False)
            ElseIf sender Is btnRemove Then
                MoveRows(ListBoxSelected, ListBoxAll, False)
            ElseIf sender Is btnRemoveAll Then
                MoveRows(ListBoxSelected, ListBoxAll, True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MoveRows(ByVal source As ListBox, ByVal target As ListBox, _
        ByVal moveAll As Boolean)
        Dim dtSource As DataTable = CType(source.DataSource, DataTable)
        Dim dtTarget As DataTable = CType(target.DataSource, DataTable)
        ' Keys are gathered first because the source table is only changed after the list items
        ' have been walked.
        Dim movedIDs As New List(Of Integer)
        If moveAll Then 'move all
            For Each drv As DataRowView In source.Items
                dtTarget.ImportRow(drv.Row)
                movedIDs.Add(drv.Row.Item(_valuemember))
            Next
        Else 'move selected
            For Each drv As DataRowView In source.SelectedItems
                dtTarget.ImportRow(drv.Row)
                movedIDs.Add(drv.Row.Item(_valuemember))
            Next
        End If
        'remove copied items from the SOURCE datatable only
        For Each dr As DataRow In dtSource.Rows
            ' Delete marks a row without removing it, so this loop over Rows stays valid until
            ' AcceptChanges runs.
            If movedIDs.Contains(dr.Item(_valuemember)) Then dr.Delete()
        Next
        ' Removes the deleted rows and leaves imported rows Unchanged, so both tables hold only
        ' current rows.
        dtSource.AcceptChanges()
        'but accept all changes on the target table:
        dtTarget.AcceptChanges()
        source.SelectedIndex = -1
        target.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Leaves a selection in only one list at a time.
    ''' </summary>
    Private Sub ListBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ListBoxAll.GotFocus, ListBoxSelected.GotFocus
        If sender Is ListBoxAll Then
            ListBoxSelected.SelectedIndex = -1
        Else
            ListBoxAll.SelectedIndex = -1
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Gives the caller the OK result; it can then read RevisedData.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region

End Class
