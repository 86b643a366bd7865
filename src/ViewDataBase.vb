''' <summary>
''' Ultimate base class for EmployeeData, TrainingData, and TrainingEventData
''' </summary>
''' <remarks>
''' 3/12/2010: Added GetRecordID(DataRow, DataRowVersion)
''' </remarks>
Public MustInherit Class ViewDataBase
    ''' <summary>
    ''' Provides the basic information about the view.
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ViewTypes
        ''' <summary>
        ''' These integer values index the array in GetTableName and are matched against
        ''' FieldInfo.ViewType, so renumbering affects both lookups.
        ''' </summary>
        Employee = 0
        Training = 1
        Role = 2
        TrainingEvent = 3
        TrainingStatus = 4
        Attachment = 5
        EmployeeTraining = 6
    End Enum
    Private _viewType As ViewTypes
    Private _viewTableName As String
    Private _viewPrimaryKeyFieldName As String
    Private _viewTitleFieldName As String
    Private _viewName As String
    ''' <summary>
    ''' Built on first use by BuiltInFields and kept for this instance. It holds the built-in
    ''' columns of every view, not only this one.
    ''' </summary>
    Private _builtInFields As Dictionary(Of String, FieldInfo) = Nothing
    Private _allFields As Dictionary(Of String, FieldInfo) = Nothing
    Private _connectionInfo As ConnectionInfo
    Private _customization As Customization
    Private _datahelper As DataHelper
    Private _query As Query
    Private _attachments As Attachments
    Private _keywords As Keywords

    ''' <summary>
    ''' Base class for view classes. Provides the infrastructure for working with each view.
    ''' The view classes will be used to create the dataset/tables/datagridviews at runtime
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub New(ByVal connectionInfo As ConnectionInfo, _
                      ByVal viewType As ViewTypes, _
                      ByVal viewName As String, _
                      ByVal viewTableName As String, _
                      ByVal viewPrimaryKeyFieldName As String, _
                      ByVal viewTitleFieldName As String)
        ' connectionInfo must not be Nothing, because its connection string is read here and by
        ' every helper created later.
        _viewType = viewType
        _viewName = viewName
        _viewTableName = viewTableName
        _viewPrimaryKeyFieldName = viewPrimaryKeyFieldName
        _viewTitleFieldName = viewTitleFieldName
        _connectionInfo = connectionInfo
        _datahelper = New DataHelper(_connectionInfo.ConnectionString)
    End Sub

    ''' <summary>
    ''' Get ConnectionInfo
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ConnectionInfo() As ConnectionInfo
        Get
            Return _connectionInfo
        End Get
    End Property

    ''' <summary>
    ''' Get DataHelper
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property DataHelper() As DataHelper
        Get
            Return _datahelper
        End Get
    End Property

    ''' <summary>
    ''' Get Query
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property Query() As Query
        Get
            ' Created on first use and reused by this instance. Customization, Attachments and
            ' Keywords follow the same pattern.
            If IsNothing(_query) Then
                _query = New Query(_connectionInfo.ConnectionString)
            End If
            Return _query
        End Get
    End Property

    ''' <summary>
    ''' Get Customization
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property Customization() As Customization
        Get
            If IsNothing(_customization) Then
                _customization = New Customization(_connectionInfo.ConnectionString)
            End If
            Return _customization
        End Get
    End Property

    ''' <summary>
    ''' Get Settings
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property Settings() As Settings
        Get
            ' Not cached here: each read calls Settings.GetSettings again.
            Return Settings.GetSettings(_connectionInfo.ConnectionString)
        End Get
    End Property

    ''' <summary>
    ''' Get Attachments
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property Attachments() As Attachments
        Get
            If IsNothing(_attachments) Then
                _attachments = New Attachments(_connectionInfo.ConnectionString)
            End If
            Return _attachments
        End Get
    End Property

    ''' <summary>
    ''' Get Reports 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property Reports() As Reports
        Get
            ' Returns a new Reports object on every read, unlike the cached helpers.
            Dim r As Reports = New Reports(_connectionInfo.ConnectionString)
            Return r
        End Get
    End Property

    Friend ReadOnly Property Keywords() As Keywords
        Get
            If IsNothing(_keywords) Then
                _keywords = New Keywords(_connectionInfo.ConnectionString)
            End If
            Return _keywords
        End Get
    End Property

    ''' <summary>
    ''' Get all fields in the underlying tables
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetAllFields() As Dictionary(Of String, FieldInfo)
        Return GetAllFields(_viewType, _viewTableName)
    End Function

    ''' <summary>
    ''' Get the view fields given the connectionstring
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overridable Function GetViewFields() As Dictionary(Of String, FieldInfo)
        ' Keeps only fields whose ViewType matches this view. The built-in columns of other views,
        ' including the attachment columns, drop out here.
        Dim fields As New Dictionary(Of String, FieldInfo)
        For Each kvp In GetAllFields()
            If kvp.Value.ViewType = _viewType Then
                fields.Add(kvp.Key, kvp.Value)
            End If
        Next
        Return fields
    End Function

    ''' <summary>
    ''' Get field info for those fields that are visible in a view and with the proper 
    ''' set display index
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetVisibleViewFields() As List(Of FieldInfo)
        Dim fields As New List(Of FieldInfo)
        For Each kvp In GetViewFields()
            If kvp.Value.Visible Then
                fields.Add(kvp.Value)
            End If
        Next
        ' Sorts by DisplayIndex only. List.Sort is not stable, so fields that share an index can
        ' come back in any order.
        fields.Sort(New FieldInfoSortComparer)
        Return fields
    End Function

    ''' <summary>
    ''' Merges three sources in this order: built-in definitions for all views, then the live table
    ''' schema, then the custom-field settings. Each later step edits entries made by an earlier
    ''' one, so the order matters.
    ''' </summary>
    Private Function GetAllFields(ByVal viewType As ViewTypes, _
                                  ByVal tableName As String) As Dictionary(Of String, FieldInfo)
        Dim fields As New Dictionary(Of String, FieldInfo)
        For Each kvp In BuiltInFields()
            fields.Add(kvp.Key, kvp.Value)
        Next
        Dim tbl As DataTable = Me.DataHelper.GetSchemaTable(tableName)
        Dim columnName As String
        Dim fi As FieldInfo
        Dim dr As DataRow
        For Each dr In tbl.Rows
            columnName = dr("ColumnName").ToString
            ' A schema column that is also built in keeps its built-in definition and only takes
            ' DataLength from the schema.
            If BuiltInFields.ContainsKey(columnName) Then
                fi = BuiltInFields(columnName)
            Else
                Dim providerType As Integer = CInt(dr("ProviderType"))
                ' Any other column becomes a field of this view, typed from the schema's
                ' ProviderType code.
                fi = New FieldInfo(viewType, columnName, columnName, False, True, CType(providerType, System.Data.OleDb.OleDbType), False)
                ' If a column name appears twice, the first entry is kept.
                If Not fields.ContainsKey(columnName) Then
                    fields.Add(columnName, fi)
                End If
            End If
            fi.DataLength = CInt(dr("ColumnSize"))
        Next

        'get the custom fields and update the fields
        Dim customColumns As DataTable = Me.Customization.GetCustomFields()
        If Not IsNothing(customColumns) Then
            Dim custColumnName As String
            Dim dr2 As DataRow
            For Each dr2 In customColumns.Rows
                custColumnName = dr2("ColumnName").ToString
                ' Custom-field rows only update columns already found in the schema or built-ins,
                ' and rows naming any other column are skipped. The lookup uses the default
                ' comparer, so it is case-sensitive.
                If fields.ContainsKey(custColumnName) Then
                    Dim ft As Customization.FieldType = CType(dr2("FieldType"), Customization.FieldType)
                    Dim cfi As FieldInfo = fields(custColumnName)
                    cfi.FieldLabel = dr2("FieldLabel").ToString
                    cfi.DisplayIndex = CInt(dr2("DisplayIndex"))
                    cfi.FieldType = CType(dr2("FieldType"), Customization.FieldType)
                    cfi.FieldID = CInt(dr2("FieldID"))
                    'additional custom properties can be added here
                End If
            Next
        End If
        Return fields
    End Function

    ''' <summary>
    ''' Add a custom column. If it was successful, then reset the schema table list and build the view
    ''' </summary>
    ''' <param name="columnName"></param>
    ''' <param name="fieldType"></param>
    ''' <remarks></remarks>
    Public Function AddCustomField(ByVal columnName As String, _
                                   ByVal fieldType As Customization.FieldType) As String
        ' A non-empty return is taken as success. The cached schema tables are then reset so the
        ' next GetAllFields sees the new column.
        Dim rtn As String = Me.Customization.AddCustomField(_viewType, columnName, columnName, fieldType)
        If Not String.IsNullOrEmpty(rtn) Then
            Me.DataHelper.ResetSchemaTables()
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' Delete a custom column. If it was successful, then refresh the schema table list
    ''' and build the view
    ''' </summary>
    ''' <param name="columnName"></param>
    ''' <remarks></remarks>
    Public Sub DeleteCustomColumn(ByVal columnName As String)
        ' Only a positive count resets the schema cache.
        If Me.Customization.DeleteCustomColumn(_viewType, _viewTableName, columnName) > 0 Then
            Me.DataHelper.ResetSchemaTables()
        End If
    End Sub

    ''' <summary>
    ''' Get a list of the columns that are built-in (in the underlying tables)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function BuiltInFields() As Dictionary(Of String, FieldInfo)
        ' Keys are column names across all views, so a name used by two views would make
        ' Dictionary.Add throw ArgumentException.
        If IsNothing(_builtInFields) Then
            _builtInFields = New Dictionary(Of String, FieldInfo)
            'All views need the attachment stuff, so lets put it here
            AddFieldInfo(New FieldInfo(ViewTypes.Attachment, "AttachmentID", String.Empty, True, False, System.Data.OleDb.OleDbType.Integer, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Attachment, "ViewID", String.Empty, True, False, System.Data.OleDb.OleDbType.Integer, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Attachment, "ParentRecordID", String.Empty, True, False, System.Data.OleDb.OleDbType.Integer, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Attachment, "FileName", "File Name", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Attachment, "RelativePath", String.Empty, True, False))

            AddFieldInfo(New FieldInfo(ViewTypes.Employee, "EmployeeID", String.Empty, True, False, System.Data.OleDb.OleDbType.Integer, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Employee, "EmployeeName", "Employee Name", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Employee, "EmployeeEmail", "Email", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Employee, "EmployeeNotes", "Notes", True, True))

            AddFieldInfo(New FieldInfo(ViewTypes.Role, "RoleID", String.Empty, True, False, System.Data.OleDb.OleDbType.Integer, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Role, "RoleName", "Role Name", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Role, "RoleComments", "Comments", True, True))

            AddFieldInfo(New FieldInfo(ViewTypes.TrainingEvent, "TrainingEventID", String.Empty, True, False, System.Data.OleDb.OleDbType.Integer, True))
            AddFieldInfo(New FieldInfo(ViewTypes.TrainingEvent, "TrainingEventName", "Name", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.TrainingEvent, "TrainingEventDate", "TrainingEvent Date", True, True, System.Data.OleDb.OleDbType.Date, False))
            AddFieldInfo(New FieldInfo(ViewTypes.TrainingEvent, "TrainingEventLocation", "Location", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.TrainingEvent, "TrainingEventNotes", "Description", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.TrainingEvent, "TrainingEventActualDate", "Actual Date", True, True, System.Data.OleDb.OleDbType.Date, False))

            AddFieldInfo(New FieldInfo(ViewTypes.Training, "TrainingID", String.Empty, True, False, System.Data.OleDb.OleDbType.Integer, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Training, "TrainingName", "Training Name", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Training, "TrainingNotes", "Notes", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.Training, "ExpiresInDays", "Expires in days", True, True, System.Data.OleDb.OleDbType.Integer, False))
            AddFieldInfo(New FieldInfo(ViewTypes.Training, "Deleted", String.Empty, True, False, System.Data.OleDb.OleDbType.Boolean, True))

            AddFieldInfo(New FieldInfo(ViewTypes.EmployeeTraining, "EmployeeTrainingHistoryID", String.Empty, True, False, System.Data.OleDb.OleDbType.Integer, True))
            AddFieldInfo(New FieldInfo(ViewTypes.EmployeeTraining, "DateQualified", "Date Qualified", True, True, System.Data.OleDb.OleDbType.Date, False))
            AddFieldInfo(New FieldInfo(ViewTypes.EmployeeTraining, "ExpirationDate", "Expiration Date", True, True, System.Data.OleDb.OleDbType.Date, False))
            AddFieldInfo(New FieldInfo(ViewTypes.EmployeeTraining, "EmployeeTrainingNotes", "Notes", True, True))
            AddFieldInfo(New FieldInfo(ViewTypes.EmployeeTraining, "DateScheduled", "Date Scheduled", True, True, System.Data.OleDb.OleDbType.Date, False))
        End If
        Return _builtInFields
    End Function

    Private Sub AddFieldInfo(ByVal fi As FieldInfo)
        _builtInFields.Add(fi.ColumnName, fi)
    End Sub

    ''' <summary>
    ''' Get the table name for the given viewID
    ''' </summary>
    ''' <param name="viewID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetTableName(ByVal viewID As ViewTypes) As String
        ' Indexed by the enum's integer value, so the entries must stay in ViewTypes order.
        ' TrainingStatus maps to an empty name, and the array ends there.
        Dim tblNames As String() = {"tblEmployee", "tblTraining", "tblRole", "tblTrainingEvent", String.Empty}
        Return tblNames(viewID)
    End Function

    ''' <summary>
    ''' Get the viewID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ViewType() As ViewTypes
        Get
            Return _viewType
        End Get
    End Property

    ''' <summary>
    ''' Get the view name
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ViewName() As String
        Get
            Return _viewName
        End Get
    End Property

    ''' <summary>
    ''' get the primary key column name for the view
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ViewPrimaryKeyFieldName() As String
        Get
            Return _viewPrimaryKeyFieldName
        End Get
    End Property

    ''' <summary>
    ''' Get the view title (used for display in listboxes)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ViewTitleFieldName() As String
        Get
            Return _viewTitleFieldName
        End Get
    End Property

    ''' <summary>
    ''' Get the view's underlying tableName 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ViewTableName() As String
        Get
            Return _viewTableName
        End Get
    End Property

    ''' <summary>
    ''' Get the where clause for a queryID 
    ''' </summary>
    ''' <param name="queryID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetQueryWhereClause(ByVal queryID As Integer) As String
        ' Hands the full field map, including other views' built-ins, to Query.GetWhereClause.
        Return Me.Query.GetWhereClause(queryID, GetAllFields())
    End Function

    ''' <summary>
    ''' Get data based on a where clause and parameters.
    ''' </summary>
    ''' <param name="queryID"></param>
    ''' <param name="params"></param>
    ''' <returns></returns>
    ''' <remarks>This method must be overridden to support queries</remarks>
    Public Overridable Function GetQueriedData(ByVal queryID As Integer, ByVal params As String) As DataSet
        ' The base versions always throw. A view that supports saved queries must override both
        ' overloads.
        Throw New System.NotImplementedException("GetQueriedData must be overridden")
    End Function

    ''' <summary>
    ''' Get data based on a where clause and parameters and sort information
    ''' </summary>
    ''' <param name="queryID"></param>
    ''' <param name="params"></param>
    ''' <param name="sort"></param>
    ''' <param name="sortorder"></param>
    ''' <returns></returns>
    ''' <remarks>This method must be overridden to support queries</remarks>
    Public Overridable Function GetQueriedData(ByVal queryID As Integer, ByVal params As String, ByVal sort As String, ByVal sortorder As SortOrder) As DataSet
        Throw New System.NotImplementedException("GetQueriedData must be overridden")
    End Function

    ''' <summary>
    ''' Get data to fill a listbox
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetListBoxData() As DataSet
        ' Produces the key and title columns sorted by title. For example, key K, title T and
        ' table X give "SELECT K, T FROM X ORDER BY T".
        Dim cmdtext As String = String.Format("SELECT {0}, {1} FROM {2} ORDER BY {1}", _
                                               _viewPrimaryKeyFieldName, _
                                               _viewTitleFieldName, _
                                               _viewTableName)
        Return Me.DataHelper.ExecuteDataset(cmdtext)
    End Function

    ''' <summary>
    ''' Get the list of custom queries for a given view
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetCustomQueryList() As DataTable
        ' Builds a separate Query object instead of using the cached Query property.
        Dim q As Query = New Query(Me.ConnectionInfo.ConnectionString)
        Return q.GetCustomQueryList(_viewType)
    End Function

    Private Function GetRecordSQL(ByVal id As Integer) As String
        ' id is an Integer, so it formats as plain digits. For example, 42 gives "... WHERE
        ' key=42".
        Return String.Format("SELECT * from {0} WHERE {1}={2}", _
                             _viewTableName, _
                             _viewPrimaryKeyFieldName, _
                             id)
    End Function

    ''' <summary>
    ''' Get the data from a record
    ''' </summary>
    ''' <param name="id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetRecord(ByVal id As Integer) As DataSet
        Return Me.DataHelper.ExecuteDataset(GetRecordSQL(id))
    End Function

    Public Overridable Function GetReportRecordSQL(ByVal id As Integer) As String
        Throw New System.NotImplementedException("GetReportRecordSQL must be overridden")
    End Function
    Public Overridable Function GetReportRecord(ByVal id As Integer) As DataSet
        Throw New System.NotImplementedException("GetReportRecord must be overridden")
    End Function

    ''' <summary>
    ''' Delete the record
    ''' </summary>
    ''' <param name="id"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Delete(ByVal id As Integer)
        Dim cmdtext As String = String.Format("DELETE FROM {0} WHERE {1}={2}", _
                                              _viewTableName, _
                                              _viewPrimaryKeyFieldName, _
                                              id)
        Me.DataHelper.ExecuteNonQuery(cmdtext)
    End Sub

    ''' <summary>
    ''' Delete the record from a row
    ''' </summary>
    ''' <param name="row"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Delete(ByVal row As DataRow)
        ' Reads the key from the Original version, which a row marked Deleted still has. An id of
        ' 0 or less deletes nothing.
        Dim id As Integer = GetRecordID(row, DataRowVersion.Original)
        If id > 0 Then
            Delete(id)
        End If
    End Sub

    Protected Overridable Function GetRecordID(ByVal row As DataRow, _
                                               ByVal rowVersion As DataRowVersion) As Integer
        ' When the key is DBNull, execution falls through and the function returns 0, the Integer
        ' default.
        If Not Convert.IsDBNull(row(_viewPrimaryKeyFieldName, rowVersion)) Then
            Return CInt(row(_viewPrimaryKeyFieldName, rowVersion))
        End If
    End Function

    ''' <summary>
    ''' Insert a record based on row
    ''' </summary>
    ''' <param name="row"></param>
    ''' <returns>the new records identity</returns>
    ''' <remarks></remarks>
    Public Overridable Function Insert(ByVal row As DataRow) As Integer
        Dim cmd As OleDb.OleDbCommand = Me.DataHelper.GetInsertCommand(row, _viewTableName)
        ' When no command is built, nothing is inserted and the function returns 0.
        If Not IsNothing(cmd) Then
            Dim id As Integer = Me.DataHelper.ExecuteInsertQuery(cmd)
            ' Writes the new identity back into the row so later updates and deletes can find the
            ' record.
            row.Item(_viewPrimaryKeyFieldName) = id
            Return id
        End If
    End Function

    ''' <summary>
    ''' Update a record based on row
    ''' </summary>
    ''' <param name="row"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Update(ByVal row As DataRow)
        Dim cmd As OleDb.OleDbCommand = Me.DataHelper.GetUpdateCommand(row, _viewTableName)
        Me.DataHelper.ExecuteNonQuery(cmd)
    End Sub

    ''' <summary>
    ''' Update a table
    ''' </summary>
    ''' <param name="tbl"></param>
    ''' <remarks></remarks>
    Public Overridable Sub Update(ByVal tbl As DataTable)
        'delete everything ... inserting any new/changed rows as we go
        Dim deleteList As New List(Of Integer)
        Dim id As Integer
        ' Inserts and updates run first, while each row's state is still known. For deleted rows,
        ' only the key is recorded here.
        For Each row As DataRow In tbl.Rows
            If Not IsNothing(row) Then
                Select Case row.RowState
                Case DataRowState.Deleted
                    ' The key must be read now, because AcceptChanges removes deleted rows and
                    ' their Original values with them.
                    deleteList.Add(GetRecordID(row, DataRowVersion.Original))
                Case DataRowState.Added
                    Me.Insert(row)
                Case DataRowState.Modified
                    Me.Update(row)
                End Select
            End If
        Next

        'mark as unchanged
        tbl.AcceptChanges()

        'now go back through and delete
        For Each id In deleteList
            ' Deletes run after AcceptChanges, so if one fails, the table no longer holds that row
            ' as pending deletion.
            Me.Delete(id)
        Next
    End Sub

    Private Class FieldInfoSortComparer
        Implements IComparer(Of FieldInfo)

        Public Function Compare(ByVal x As FieldInfo, ByVal y As FieldInfo) As Integer Implements System.Collections.Generic.IComparer(Of FieldInfo).Compare
            ' Ascending by DisplayIndex.
            Return x.DisplayIndex.CompareTo(y.DisplayIndex)
        End Function
    End Class
End Class
