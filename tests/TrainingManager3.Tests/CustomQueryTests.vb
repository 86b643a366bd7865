Imports System.Globalization
Imports System.Threading
Imports Training_Manager_3.CustomQuery

''' <summary>
''' Saved filters (the options panel's custom list) through CustomQuery and Query, on employees
''' with the custom fields Department (text), Badge (number) and Hired (date).
''' </summary>
Public Class CustomQueryTests

#Region "Helpers"
    ''' <summary>
    ''' Four employees. Dee has no Department or Hired value, and her name holds both a double quote
    ''' and an apostrophe, which exercises quoting and the blank check.
    ''' </summary>
    Private Shared Function Employees() As Employee
        Dim e As New Employee(DatabaseTests.NewDatabase())
        e.AddCustomField("Department", Customization.FieldType.Text)
        e.AddCustomField("Badge", Customization.FieldType.Numeric)
        e.AddCustomField("Hired", Customization.FieldType.DateTime)
        DatabaseTests.Add(e, "EmployeeName", "Ann", "Department", "Sales", "Badge", 101, "Hired", #1/5/2020#)
        DatabaseTests.Add(e, "EmployeeName", "Bob", "Department", "Yard", "Badge", 205.5, "Hired", #6/30/2022#)
        DatabaseTests.Add(e, "EmployeeName", "Cy", "Department", "Sales Support", "Badge", 300, "Hired", #5/1/2020#)
        DatabaseTests.Add(e, "EmployeeName", "Dee ""D"" O'Neil", "Badge", 2055)
        Return e
    End Function

    ''' <summary>Saves a new filter on the view with one item per (field, operator, value).</summary>
    Private Shared Function Save(ByVal e As Employee, ByVal name As String, ByVal ParamArray items() As Object) As CustomQuery
        ' Each item is saved with ID 0, which adds a new item. The edit below passes an existing
        ' QueryItemID instead.
        Dim q As CustomQuery = e.Query.GetNewQuery()
        q.UpdateQueryName(name, ViewDataBase.ViewTypes.Employee)
        ' The arguments are read as (field, operator, value) triples, so their count must be a
        ' multiple of three.
        For i As Integer = 0 To items.Length - 1 Step 3
            q.UpdateQueryItem(0, 0, CStr(items(i)), CInt(items(i + 1)), CStr(items(i + 2)), Nothing)
        Next
        Return q
    End Function

    Private Shared Function Filtered(ByVal e As Employee, ByVal q As CustomQuery) As String
        Return DatabaseTests.Names(e.GetQueriedData(q.QueryID, ""), "EmployeeName")
    End Function

    Private Shared Function Saved(ByVal e As Employee) As String
        Return String.Join(",", e.GetCustomQueryList().Rows.Cast(Of DataRow).Select(Function(r) r("QueryName").ToString))
    End Function
#End Region

    <Fact>
    Public Sub SavedFilter_CreateEditRenameDelete()
        Dim e As Employee = Employees()
        ' A case-insensitive contains on "sales" matches Sales and Sales Support. Badge ≥ 150 then
        ' drops Ann (101), leaving Cy (300).
        Dim q As CustomQuery = Save(e, "Sales", "Department", OperatorTypes.StringContains, "sales",
                                    "Badge", OperatorTypes.NumGreaterEquals, "150")
        Assert.Equal("Cy", Filtered(e, q))

        ' The edit dialog reloads the filter, changes an item and saves the name again.
        q = e.Query.GetCustomQuery(q.QueryID)
        Dim badge As DataRow = q.GetQueryItems().Select("FieldName='Badge'")(0)
        ' With the Badge item changed to < 150, Ann (101) passes and Cy (300) no longer does.
        q.UpdateQueryItem(CInt(badge("QueryItemID")), 0, "Badge", OperatorTypes.NumLess, "150", Nothing)
        q.UpdateQueryName("Sales juniors", ViewDataBase.ViewTypes.Employee)
        Assert.Equal("Ann", Filtered(e, q))
        Assert.Equal("Sales juniors", Saved(e))

        ' frmQueryDetails shows its duplicate-name message for an OleDbException.
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() Save(e, "SALES JUNIORS"))
        Assert.Equal("OleDbException", ex.GetType.Name)

        e.Query.DeleteCustomQuery(q.QueryID)
        Assert.Equal("", Saved(e))
        ' Once the query is deleted, reloading its ID yields no items, so deleting a query takes
        ' its items with it.
        Assert.Equal(0, e.Query.GetCustomQuery(q.QueryID).GetQueryItems().Rows.Count)
    End Sub

    <Fact>
    Public Sub EachOperator_FiltersTheList()
        Dim e As Employee = Employees()
        ' CStr formats the date in the current culture, as the editor does.
        Dim hired As String = CStr(#6/30/2022#)
        ' Each row is field, operator, value and expected names. Examples: Badge > 205.5 gives Cy
        ' (300) and Dee (2055). "o%l" finds nothing, so % is matched as text. An unreadable number
        ' ("many") and an unknown field leave the list unfiltered.
        Dim cases As Object(,) = {
            {"Department", OperatorTypes.StringContains, "sales", "Ann,Cy"},
            {"Department", OperatorTypes.StringEquals, "SALES", "Ann"},
            {"Department", OperatorTypes.StringStartsWith, "Sales S", "Cy"},
            {"Department", OperatorTypes.StringEndsWith, "ard", "Bob"},
            {"Department", OperatorTypes.StringIsBlank, "", "Dee ""D"" O'Neil"},
            {"EmployeeName", OperatorTypes.StringEquals, "Dee ""D"" O'Neil", "Dee ""D"" O'Neil"},
            {"EmployeeName", OperatorTypes.StringContains, "o%l", ""},
            {"Badge", OperatorTypes.NumEquals, "205.5", "Bob"},
            {"Badge", OperatorTypes.NumGreater, "205.5", "Cy,Dee ""D"" O'Neil"},
            {"Badge", OperatorTypes.NumGreaterEquals, "300", "Cy,Dee ""D"" O'Neil"},
            {"Badge", OperatorTypes.NumLess, "205.5", "Ann"},
            {"Badge", OperatorTypes.NumLessEquals, "205.5", "Ann,Bob"},
            {"Hired", OperatorTypes.DateEquals, hired, "Bob"},
            {"Hired", OperatorTypes.DateGreater, hired, "Bob"},
            {"Hired", OperatorTypes.DateLess, hired, "Ann,Bob,Cy"},
            {"Badge", OperatorTypes.NumEquals, "many", "Ann,Bob,Cy,Dee ""D"" O'Neil"},
            {"NoSuchField", OperatorTypes.StringContains, "x", "Ann,Bob,Cy,Dee ""D"" O'Neil"}}
        ' Each case is saved as its own query, Q0, Q1 and so on. The failure message shows the
        ' field, operator, value and the names actually returned.
        For i As Integer = 0 To cases.GetLength(0) - 1
            Dim q As CustomQuery = Save(e, "Q" & i, cases(i, 0), cases(i, 1), cases(i, 2))
            Assert.True(cases(i, 3) = Filtered(e, q), String.Format("{0} {1} {2}: {3}", cases(i, 0), cases(i, 1), cases(i, 2), Filtered(e, q)))
        Next
    End Sub

    ''' <summary>
    ''' The query editor stores dates and numbers as text in the user's culture (QueryItemControl.Value).
    ''' </summary>
    <Fact>
    Public Sub DateAndNumberValues_AreReadInTheUsersCulture()
        Dim e As Employee = Employees()
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            ' Under de-DE the date becomes 05.01.2020 and 205.5 becomes "205,5". The filter must
            ' read these back as 5 January 2020 and 205.5.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
            Assert.Equal("Ann", Filtered(e, Save(e, "Day", "Hired", OperatorTypes.DateEquals, CStr(#1/5/2020#))))
            Assert.Equal("Bob", Filtered(e, Save(e, "Number", "Badge", OperatorTypes.NumEquals, CStr(205.5D))))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
