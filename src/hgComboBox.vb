''' <summary>
''' Editor for a custom field of type ComboBox: a free-text combo filled from the field's keyword
''' list and bound to the field, with a button that opens the keyword list for editing.
''' </summary>
Public Class hgComboBox

    Private _fieldInfo As FieldInfo
    Private _keywordsTable As DataTable

    ''' <summary>
    ''' The binding goes on ComboBox1, not on this control, so the details panel does not take it
    ''' for a text box; ClearBindings removes it.
    ''' </summary>
    Public Sub InitBindings(ByVal fi As FieldInfo, ByVal bs As BindingSource)
        _fieldInfo = fi
        KeywordsTable = MyGlobals.Employee.Keywords.GetKeywords(fi.FieldID)
        ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", bs, fi.ColumnName))
        ComboBox1.Enabled = Not fi.IsReadOnly
        btnEditList.Enabled = Not fi.IsReadOnly
    End Sub

    Public Sub ClearBindings()
        ComboBox1.DataBindings.Clear()
    End Sub

    ''' <summary>
    ''' Setting the table refills the list and keeps the text shown.
    ''' </summary>
    Public Property KeywordsTable() As DataTable
        Get
            Return _keywordsTable
        End Get
        Set(ByVal value As DataTable)
            _keywordsTable = value
            Dim text As String = ComboBox1.Text
            ComboBox1.Items.Clear()
            For Each row As DataRow In value.Rows
                If row.RowState <> DataRowState.Deleted Then ComboBox1.Items.Add(row("OptionValue").ToString)
            Next
            ComboBox1.Text = text
        End Set
    End Property

    Private Sub btnEditList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditList.Click
        Using f As New frmKeywordMaintenance
            f.InitializeDialog(_fieldInfo, Me)
            f.ShowDialog()
        End Using
    End Sub

End Class
