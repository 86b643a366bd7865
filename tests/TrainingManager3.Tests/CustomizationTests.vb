Imports System.Windows.Forms

''' <summary>
''' Tools > Customize (custom fields of the four record views) and the keyword lists of combo box
''' fields, through the program's own classes on databases made from the template.
''' </summary>
Public Class CustomizationTests

#Region "Helpers"
    Private Shared Function Labels(ByVal v As ViewDataBase) As String
        Return String.Join(",", v.GetVisibleViewFields.Select(Function(f) f.FieldLabel))
    End Function
#End Region

    ''' <summary>
    ''' Each view gets one field of each type, which saves its value; then a label is renamed, a
    ''' field moved down and up again in frmCustomization, and a field deleted.
    ''' </summary>
    <Fact>
    Public Sub CustomFields_AddSaveRenameMoveDelete()
        Dim ci As ConnectionInfo = DatabaseTests.NewDatabase()
        Dim types() As Customization.FieldType = CType([Enum].GetValues(GetType(Customization.FieldType)), Customization.FieldType())
        Dim values() As Object = {"B-17", Date.Today, "Night", 42.5, "line one" & vbCrLf & "line two"}
        For Each v As ViewDataBase In New ViewDataBase() {New Employee(ci), New Training(ci), New Role(ci), New TrainingEvent(ci)}
            Dim builtIn As Integer = v.GetVisibleViewFields.Count
            Dim row As DataRow = Nothing
            Dim columns As New List(Of String)
            For Each t As Customization.FieldType In types
                columns.Add(v.AddCustomField(v.ViewName & " " & t.ToString, t))
            Next
            Assert.Equal(types, v.GetVisibleViewFields.Skip(builtIn).Select(Function(f) f.FieldType).ToArray)
            row = v.GetRecord(0).Tables(0).NewRow
            row(v.ViewTitleFieldName) = "First"
            For i As Integer = 0 To 4
                row(columns(i)) = values(i)
            Next
            Dim saved As DataRow = v.GetRecord(v.Insert(row)).Tables(0).Rows(0)
            Assert.Equal(values, columns.Select(Function(c) saved(c)).ToArray)
        Next

        Dim tr As New Training(ci)
        tr.Customization.RenameCustomField("TrainingText", "Course Code")
        Using f As New frmCustomization
            f.ViewData = tr
            f.Show()
            f.listBoxFields.SelectedIndex = 2
            f.btnMoveFieldDown.PerformClick()
            f.btnMoveFieldUp.PerformClick()
        End Using
        tr.DeleteCustomColumn("TrainingMemo")
        Assert.Equal("Training Name,Expires in days,Notes,Course Code,Training DateTime,Training ComboBox,Training Numeric", Labels(tr))
        Assert.False(tr.GetRecord(0).Tables(0).Columns.Contains("TrainingMemo"))
    End Sub

    ''' <summary>
    ''' The details panel's number editor puts a changed value into the record at once: Save does
    ''' not wait for the editor to lose the focus. A 0 typed over a blank value is kept too.
    ''' </summary>
    <Fact>
    Public Sub NumberEditor_WritesItsValueIntoTheRecord()
        Dim tr As New Training(DatabaseTests.NewDatabase())
        Dim ds As DataSet = tr.GetRecord(0)
        ds.Tables(0).Rows.Add(ds.Tables(0).NewRow)
        Dim bs As New BindingSource(ds, ds.Tables(0).TableName)
        Dim layout As New TableLayoutPanel
        layout.ColumnStyles.Add(New ColumnStyle)
        layout.ColumnStyles.Add(New ColumnStyle)
        Using f As New Form
            f.Controls.Add(layout)
            Customization.LoadCustomLayout(layout, tr, bs)
            f.Show()
            Dim picker As DBNumberPicker = layout.Controls.OfType(Of DBNumberPicker).Single
            picker.Value = 30D
            Assert.Equal(30D, CDec(ds.Tables(0).Rows(0)("ExpiresInDays")))
            ' A blank shows as 0; typing 0 over it and leaving still stores 0.
            picker.Value = DBNull.Value
            Assert.True(IsDBNull(ds.Tables(0).Rows(0)("ExpiresInDays")))
            Dim box As TextBox = picker.Controls.OfType(Of TextBox).Single
            picker.Focus()
            box.Text = ""
            box.Text = "0"
            layout.Controls(0).Focus()
            Assert.Equal(0D, CDec(ds.Tables(0).Rows(0)("ExpiresInDays")))
        End Using
    End Sub

    ''' <summary>
    ''' Column names keep letters and digits, avoid the reserved words and every name in use; the
    ''' label stays as typed.
    ''' </summary>
    <Fact>
    Public Sub CustomColumnNames_AvoidReservedWordsAndNamesInUse()
        Dim r As New Role(DatabaseTests.NewDatabase())
        Assert.Equal("Date1", r.AddCustomField("Date", Customization.FieldType.DateTime))
        Assert.Equal("date11", r.AddCustomField("date", Customization.FieldType.Text))
        Assert.Equal("RoleName1", r.AddCustomField("Role Name", Customization.FieldType.Text))
        Assert.Equal("pre2ndShift", r.AddCustomField("2nd Shift!", Customization.FieldType.Text))
        Assert.Equal("TM3Column", r.AddCustomField("!!!", Customization.FieldType.Text))
        Assert.Equal("Role Name,Comments,Date,date,Role Name,2nd Shift!,!!!", Labels(r))
    End Sub

    ''' <summary>
    ''' The keyword dialog offers the combo's typed text as a new keyword; the list it saves adds
    ''' and deletes keywords of that field only.
    ''' </summary>
    <Fact>
    Public Sub KeywordList_OffersTypedTextAndSavesAddsAndDeletes()
        Dim t As New Training(DatabaseTests.NewDatabase())
        Dim column As String = t.AddCustomField("Level", Customization.FieldType.ComboBox)
        Dim other As Integer = t.Customization.GetFieldID(t.AddCustomField("Room", Customization.FieldType.ComboBox), ViewDataBase.ViewTypes.Training)
        Dim fi As FieldInfo = t.GetVisibleViewFields.Single(Function(f) f.ColumnName = column)
        t.Keywords.InsertKeyword(fi.FieldID, "Basic")
        t.Keywords.InsertKeyword(fi.FieldID, "Advanced")
        t.Keywords.InsertKeyword(other, "Basic")
        Dim combo As New hgComboBox
        combo.KeywordsTable = t.Keywords.GetKeywords(fi.FieldID)
        Assert.Equal({"Basic", "Advanced"}, combo.ComboBox1.Items.Cast(Of String))
        For Each typed As String In {"Expert", "advanced"}
            combo.ComboBox1.Text = typed
            Using f As New frmKeywordMaintenance
                f.InitializeDialog(fi, combo)
                f.Show()
                Assert.Equal(If(typed = "Expert", typed, ""), f.txtNewKeyword.Text)
            End Using
        Next

        Dim list As DataTable = combo.KeywordsTable.Copy
        list.Rows.Add(fi.FieldID, "Expert")
        list.Rows(0).Delete()
        t.Keywords.SaveChanges(list)
        Assert.Equal({"Advanced", "Expert"}, t.Keywords.GetKeywords(fi.FieldID).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("OptionValue"))))
        Assert.Equal(1, t.Keywords.GetKeywords(other).Rows.Count)
    End Sub

End Class
