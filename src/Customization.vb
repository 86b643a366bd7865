''' <summary>
''' Manages user-defined fields: it adds and drops real columns in a view's table and keeps a
''' tblFields row for each, holding its view, column name, display index, label and type. Adding a
''' field first cleans the requested name into a unique column name, then alters the table, then
''' records the metadata with the next display index for that view. The shared layout methods later
''' read a view's visible fields and build one label and one bound input control per row of a
''' TableLayoutPanel.
''' </summary>
Public Class Customization
  ''' <summary>
  ''' Connection wrapper behind the instance methods' SQL; it is built in the constructor, so an
  ''' instance must come from New with a connection string.
  ''' </summary>
  Private _dataHelper As DataHelper

  ''' <summary>
  ''' Stored as its integer value in tblFields.FieldType; the member order also indexes the type
  ''' array in GetColumnType, so reordering changes both.
  ''' </summary>
  Public Enum FieldType
    Text
    DateTime
    ComboBox
    Numeric
    Memo
  End Enum
  Friend class fields
    Friend const FieldID as String = "FieldID"
    Friend const FieldDisplayOrder as String = "FieldDisplayOrder"
  End Class
  Friend Sub New(ByVal connectionString As String)
    _dataHelper = New DataHelper(connectionString)
  End Sub
  
  Friend Shared Function GetColumnType(ByVal fType As FieldType) As String
    ' Entries line up with the FieldType ordinals, so ComboBox maps to Text(255) like Text, and a
    ' new enum member needs a matching entry or the lookup throws an index error.
    Dim f() As String = {"Text(255)", "DateTime", "Text(255)", "Number", "Memo"}
    Return f(fType)
  End Function
  
  ''' <summary>
  ''' Drops the physical column first, then removes every tblFields row with that column name in any
  ''' view, returning the count reported for the delete.
  ''' </summary>
  Friend Function DeleteCustomColumn(ByVal viewID As ViewDataBase.ViewTypes, ByVal tableName As String, ByVal columnName As String) As Integer
    Dim sql As String = String.Format("ALTER TABLE {0} DROP COLUMN [{1}]", tableName, columnName)
    _dataHelper.ExecuteNonQuery(sql)
    sql = "DELETE * FROM tblFields WHERE columnName=?"
    Dim pColumn As OleDb.OleDbParameter = DataHelper.GetParameter("ColumnName", columnName, False)
    Return _datahelper.ExecuteNonQuery(sql, pColumn)
  End Function
  Friend Function GetCustomFields() As DataTable
    Return _dataHelper.ExecuteDatatable("SELECT * from tblFields")
  End Function
  Friend Sub SetFieldPosition(ByVal columnName As String, ByVal displayIndex As Integer)
    Dim sql As String
    ' Acts as an upsert: the index is formatted into the SQL text (3 gives DisplayIndex=3), and if
    ' no row matched, a new row with just the column name and index is inserted, reusing the same
    ' parameter.
    sql = String.Format("UPDATE tblFields SET DisplayIndex={0} WHERE columnName=?", displayIndex)
    Dim pColumn As OleDb.OleDbParameter = DataHelper.GetParameter("ColumnName", columnName, False)
    If _dataHelper.ExecuteNonQuery(sql, pColumn) = 0 Then
      sql = String.Format("INSERT into tblFields (columnName,displayIndex) VALUES (?,{0})", displayIndex)
      _dataHelper.ExecuteInsertQuery(sql, pColumn)
    End If

  End Sub
  Friend Function GetFieldID(ByVal columnName As String, ByVal viewType As ViewDataBase.ViewTypes) As Integer
    Dim sql As String = "SELECT FieldID FROM tblFields WHERE ColumnName = ? AND ViewID=?"
    Dim params As New List(Of OleDb.OleDbParameter)
    params.Add(DataHelper.GetParameter("ColumnName", columnName, False))
    params.Add(DataHelper.GetParameter("ViewID", CInt(viewType)))
    Dim fldIDObj As Object = _dataHelper.ExecuteScalar(sql, params.ToArray)
    If Not IsNothing(fldIDObj) AndAlso Not Convert.IsDBNull(fldIDObj) Then
      Return CInt(fldIDObj)
    Else
      ' Returning Nothing from an Integer function yields 0, so callers see 0 for a column not
      ' registered in that view.
      Return Nothing
    End If
  End Function
  Private Function GetNextDisplayIndex(ByVal viewID As ViewDataBase.ViewTypes) As Integer
    ' Scans all tblFields rows, skipping those with a null ViewID, and returns the largest
    ' DisplayIndex for this view plus one; indexes 2 and 5 give 6, no rows for the view give 1,
    ' and a missing table gives 999.
    Dim dt As DataTable = GetCustomFields()
    If Not IsNothing(dt) Then
      Dim v As Integer
      Dim max As Integer = 0
      For Each dRow As DataRow In dt.Rows
        If Convert.IsDBNull(dRow.Item("ViewID")) Then Continue For
        v = CInt(dRow.Item("ViewID"))
        If v = viewID AndAlso CInt(dRow.Item("DisplayIndex")) > max Then max = CType(dRow.Item("DisplayIndex"), Integer)
      Next
      Return max + 1
      
    Else
      Return 999
  End If
  End Function
  'permit adding custom field even if it violates reserved keyword
  Friend Function AddCustomFieldForDBUpgrade(ByVal viewID As ViewDataBase.ViewTypes, ByVal columnName As String, ByVal fieldLabel As String, ByVal fieldType As FieldType) As String
    ' Differs from AddCustomField only in the name check, which skips the reserved-keyword test;
    ' the column is created before its tblFields row, and the possibly changed name is returned so
    ' the caller can use it.
    columnName = GetValidColumnNameForDBUpgrade(viewID, columnName)
    CreateDataBaseColumn(viewID, columnName, fieldType)
    Dim sql As String = "INSERT INTO tblFields (ViewID,ColumnName,DisplayIndex,FieldLabel,FieldType) VALUES (?,?,?,?,?)"
    Dim params As New List(Of OleDb.OleDbParameter)
    params.Add(DataHelper.GetParameter("ViewID", CInt(viewID)))
    params.Add(DataHelper.GetParameter("ColumnName", columnName, False))
    params.Add(DataHelper.GetParameter("DisplayIndex", GetNextDisplayIndex(viewID)))
    params.Add(DataHelper.GetParameter("FieldLabel", fieldLabel, False))
    params.Add(DataHelper.GetParameter("FieldType", CInt(fieldType)))
    _dataHelper.ExecuteInsertQuery(sql, params.ToArray)
    Return columnName
  End Function
  Friend Function AddCustomField(ByVal viewID As ViewDataBase.ViewTypes, ByVal columnName As String, ByVal fieldLabel As String, ByVal fieldType As FieldType) As String
    ' The name is cleaned and made unique before the ALTER TABLE, and the DisplayIndex is computed
    ' before this field's row exists, so the field lands after the view's current last field.
    columnName = GetValidColumnName(viewID, columnName)
    CreateDataBaseColumn(viewID, columnName, fieldType)
    Dim sql As String = "INSERT INTO tblFields (ViewID,ColumnName,DisplayIndex,FieldLabel,FieldType) VALUES (?,?,?,?,?)"
    Dim params As New List(Of OleDb.OleDbParameter)
    params.Add(DataHelper.GetParameter("ViewID", CInt(viewID)))
    params.Add(DataHelper.GetParameter("ColumnName", columnName, False))
    params.Add(DataHelper.GetParameter("DisplayIndex", GetNextDisplayIndex(viewID)))
    params.Add(DataHelper.GetParameter("FieldLabel", fieldLabel, False))
    params.Add(DataHelper.GetParameter("FieldType", CInt(fieldType)))
    _dataHelper.ExecuteInsertQuery(sql, params.ToArray)
    Return columnName
  End Function
  
  Private Function GetValidColumnNameForDBUpgrade(ByVal viewID As ViewDataBase.ViewTypes, ByVal columnName As String) As String
    'strip out invalid characters
    Dim sb As New System.Text.StringBuilder
    For x As Integer = 0 To columnName.Length - 1
      Dim c As String = columnName.Substring(x, 1)
      If Asc(c.ToUpper) >= 65 And Asc(c.ToUpper) <= 90 OrElse "0123456789".IndexOf(c) > -1 Then sb.Append(c)
    Next
    columnName = sb.ToString
    If columnName.Length > 0 AndAlso IsNumeric(columnName.Substring(0, 1)) Then columnName = String.Format("pre{0}", columnName)
    If String.IsNullOrEmpty(columnName) Then columnName = "TM3Column"
    'make sure the column name isn't used twice
    While ColumnNameExistsForDBUpgrade(ViewDataBase.GetTableName(viewID), columnName)
      columnName = String.Format("{0}1", columnName)
    End While
    Return columnName
  End Function
  Private Function GetValidColumnName(ByVal viewID As ViewDataBase.ViewTypes, ByVal columnName As String) As String
    'strip out invalid characters
    Dim sb As New System.Text.StringBuilder
    ' Keeps ASCII letters A to Z in either case and digits, dropping spaces, punctuation and
    ' accented letters, so "2nd Shift!" becomes "2ndShift" and then gets the pre prefix below to
    ' become "pre2ndShift".
    For x As Integer = 0 To columnName.Length - 1
      Dim c As String = columnName.Substring(x, 1)
      If Asc(c.ToUpper) >= 65 And Asc(c.ToUpper) <= 90 OrElse "0123456789".IndexOf(c) > -1 Then sb.Append(c)
    Next
    columnName = sb.ToString
    If columnName.Length > 0 AndAlso IsNumeric(columnName.Substring(0, 1)) Then columnName = String.Format("pre{0}", columnName)
    ' A name with no usable characters falls back to TM3Column.
    If String.IsNullOrEmpty(columnName) Then columnName = "TM3Column"
    'make sure the column name isn't used twice
    While ColumnNameExists(columnName) Or ColumnNameIsInvalid(columnName)
      columnName = String.Format("{0}1", columnName)
    End While
    Return columnName
  End Function
  Private Function ColumnNameExists(ByVal columnName As String) As Boolean
    ' Compares case-insensitively against the column names of every view, so a name used in one
    ' view blocks it for all; with no match the function returns the default False.
    Dim sql As String = String.Format("SELECT ColumnName FROM tblFields")
    Dim ds As DataSet = _dataHelper.ExecuteDataset(sql)
    For x As Integer = 0 To ds.Tables(0).Rows.Count - 1
      If String.Compare(CStr(ds.Tables(0).Rows(x).Item("ColumnName")).ToLower, columnName.ToLower) = 0 Then Return True
    Next
  End Function
  Private Function ColumnNameExistsForDBUpgrade(ByVal tableName As String, ByVal columnName As String) As Boolean
    Dim sql As String = String.Format("SELECT ColumnName FROM tblFields")
    Dim ds As DataSet = _dataHelper.ExecuteDataset(sql)
    For x As Integer = 0 To ds.Tables(0).Rows.Count - 1
      If String.Compare(CStr(ds.Tables(0).Rows(x).Item("ColumnName")).ToLower, columnName.ToLower) = 0 Then Return True
    Next
  End Function

  Private Function ColumnNameIsInvalid(ByVal columnName As String) As Boolean
    Dim invalidKeywords As String() = {"application", "assistant", "binary", "bit", "boolean", "char", "character", _
                                       "count", "currency", "database", "date", "datetime", "delete", "description", _
                                       "document", "double", "drop", "error", "exists", "exit", "false", "field", _
                                       "fields", "foreign", "form", "forms", "full", "function", "general", "group", _
                                       "idle", "ignore", "index", "inner", "insert", "join", "left", "level", "like", _
                                       "logical", "macro", "match", "max", "min", "mod", "memo", "module", "money", "move", _
                                       "name", "no", "not", "note", "null", "number", "numeric", "object", "option", "order", _
                                       "orientation", "parameter", "parameters", "partial", "percent", "pivot", "primary", _
                                       "procedure", "property", "queries", "query", "quit", "real", "references", "refresh", _
                                       "relation", "report", "reports", "requery", "right", "screen", "section", "select", _
                                       "set", "short", "single", "some", "string", "sum", "table", "text", "time", "timestamp", _
                                       "top", "transform", "true", "type", "union", "unique", "update", "user", "value", "values", _
                                       "version", "where", "with", "workspace", "year", "yes", "yesno"}
    ' Matches only the whole lowercased name, so Date is rejected while DateDue passes; with no
    ' match the result is the default False.
    For Each word As String In invalidKeywords
      If word = columnName.ToLower Then Return True
    Next
  End Function
  Friend Sub RenameCustomField(ByVal columnName As String, ByVal newFieldLabel As String)
    ' Single quotes are removed from the label before saving. If no row has this column name, a
    ' row with only the label and column name is inserted; the same parameter array works because
    ' both statements take FieldLabel then ColumnName.
    newFieldLabel = newFieldLabel.Replace("'", "")
    Dim sql As String = "UPDATE tblFields SET FieldLabel=? WHERE columnName=?"
    Dim params As New List(Of OleDb.OleDbParameter)
    params.Add(DataHelper.GetParameter("FieldLabel", newFieldLabel, False))
    params.Add(DataHelper.GetParameter("ColumnName", columnName, False))
    If _dataHelper.ExecuteNonQuery(sql, params.ToArray) = 0 Then
      sql = "INSERT INTO tblFields (FieldLabel, ColumnName) VALUES (?,?)"
      _dataHelper.ExecuteInsertQuery(sql, params.ToArray)
    End If
  End Sub
  Private Sub CreateDataBaseColumn(ByVal catId As ViewDataBase.ViewTypes, ByVal columnName As String, ByVal dataType As Customization.FieldType)
    Dim table As String = ViewDataBase.GetTableName(catId)
    
    Dim strDataType As String = GetColumnType(dataType)
    ' For a Numeric field named Hours this yields ALTER TABLE followed by the view's table, then
    ' ADD COLUMN [Hours] Number.
    Dim sql As String = String.Format("ALTER TABLE {0} ADD COLUMN [{1}] {2}", table, columnName, strDataType)
    _dataHelper.ExecuteNonQuery(sql)
  End Sub
  Private Shared Function GetCustomControl(ByVal fi As FieldInfo, ByVal bs As BindingSource) As Control
    Dim c As Control
    ' Chooses the editor by field type and binds its Value or Text property to the field's column
    ' through the BindingSource. Read-only fields become ReadOnly text or number controls or a
    ' disabled date picker, while the combo box does its own binding.
    Select Case fi.FieldType
      Case Customization.FieldType.Numeric
        c = New DBNumberPicker
        CType(c, DBNumberPicker).Maximum = 99999
        c.DataBindings.Add(New System.Windows.Forms.Binding("Value", bs, fi.ColumnName))
        CType(c, DBNumberPicker).ReadOnly = fi.IsReadOnly
      Case Customization.FieldType.Memo
        c = New TextBox
        c.DataBindings.Add(New System.Windows.Forms.Binding("Text", bs, fi.ColumnName))
        CType(c, TextBox).Multiline = True
        CType(c, TextBox).Height = 79
        CType(c, TextBox).ReadOnly = fi.IsReadOnly
        CType(c, TextBox).ScrollBars = System.Windows.Forms.ScrollBars.Vertical
      Case Customization.FieldType.DateTime
        c = New DBDateTimePicker
        CType(c, DBDateTimePicker).Enabled = Not fi.IsReadOnly
        c.DataBindings.Add(New System.Windows.Forms.Binding("Value", bs, fi.ColumnName))
      Case Customization.FieldType.ComboBox
        c = New hgComboBox
        CType(c, hgComboBox).InitBindings(fi, bs)
      Case Else
        'Customization.FieldType.Text

        c = New TextBox
        CType(c, TextBox).ReadOnly = fi.IsReadOnly
        CType(c, TextBox).MaxLength = fi.DataLength
        c.DataBindings.Add(New System.Windows.Forms.Binding("Text", bs, fi.ColumnName))
    End Select
    ' Every control gets the same 300-pixel width after its type-specific setup.
    c.Width = 300
    Return c
  End Function
  Private Shared Function GetCustomLabel(ByVal fi As FieldInfo) As Label
    Dim l As New Label
    l.Text = fi.FieldLabel
    l.AutoSize = True
    Return l
  End Function
  Friend Shared Sub LoadCustomLayout(ByVal layoutPanel As TableLayoutPanel, ByVal viewData As ViewDataBase, ByVal bs As BindingSource)
    ' Rebuilds the panel from scratch. It needs at least two existing column styles, and
    ' bs.DataSource must be a DataSet, since its first table decides which visible fields get a
    ' row.
    layoutPanel.Padding = New Padding(5, 10, 0, 0)
    layoutPanel.Controls.Clear()
    layoutPanel.RowStyles.Clear()
    layoutPanel.RowCount = 0
    layoutPanel.ColumnStyles(0).SizeType = SizeType.Absolute
    layoutPanel.ColumnStyles(0).Width = 150.0!
    layoutPanel.ColumnStyles(1).SizeType = SizeType.AutoSize
    Dim lbl As Label
    Dim currentRow As Integer = 0
    For Each fi As FieldInfo In viewData.GetVisibleViewFields
      ' Fields whose column is absent from the bound table are skipped without using a row, so the
      ' rows stay contiguous.
      If CType(bs.DataSource, DataSet).Tables(0).Columns.Contains(fi.ColumnName) Then
        Dim ctl As Control = GetCustomControl(fi, bs)
        Dim lbel As Label = GetCustomLabel(fi)
        layoutPanel.SetCellPosition(lbel, New TableLayoutPanelCellPosition(0, currentRow))
        layoutPanel.SetCellPosition(ctl, New TableLayoutPanelCellPosition(1, currentRow))
        layoutPanel.Controls.Add(lbel)
        layoutPanel.Controls.Add(ctl)
        currentRow += 1
      End If
    Next
    ' An empty label is placed in column 0 of the row after the last field.
    lbl = New Label
    lbl.Text = ""
    layoutPanel.SetCellPosition(lbl, New TableLayoutPanelCellPosition(0, currentRow))
    layoutPanel.Controls.Add(lbl)
  End Sub
End Class
