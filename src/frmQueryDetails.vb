''' <summary>
''' Edits one custom query: a name text box plus a stack of QueryItemControl rows in
''' PanelQueryItems, one row per stored query item. InitializeEdit or InitializeNew must be called
''' first, because they set _viewData and _customQuery, which GetFields, SaveChanges and QueryID all
''' read. Loading turns each stored item whose field is still a visible column of the view's dataset
''' into a row, then AddRequiredQueryItemControl adds a blank row if none is unused; each row's
''' UnusedChanged event re-runs that check, so filling in the blank row adds a new one. OK first
''' rejects text-box values holding certain characters, then SaveChanges writes the name, deletes
''' hidden rows and updates changed ones, setting DialogResult to OK or Abort. _dataChanged records
''' name edits, and HaveChanges combines it with the rows' own HasChanges flags.
''' </summary>
Public Class frmQueryDetails

    Private _queryID As Integer
    Private _customQuery As CustomQuery
    Private _viewData As ViewDataBase
    Private _viewType As ViewDataBase.ViewTypes
    Private _fields As List(Of FieldInfo)
    Private _queryOperators As List(Of CustomQuery.QueryOperator)
    ''' <summary>
    ''' Set by any TextChanged on the name box, including assignments made during loading, so the
    ''' loaders reset it to False as their last step.
    ''' </summary>
    Private _dataChanged As Boolean
    Private _tblQueryItems As DataTable = Nothing

#Region " Public Procedures "

    Friend Sub InitializeEdit(ByVal viewData As ViewDataBase, _
                              ByVal queryID As Integer)

        _viewData = viewData
        _queryID = queryID

        Try
            ' On failure only a message is shown, and the form stays open with whatever state was
            ' set before the exception.
            _customQuery = viewData.Query.GetCustomQuery(queryID)
            LoadQueryData()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Friend Sub InitializeNew(ByVal viewData As ViewDataBase, _
                             ByVal viewType As ViewDataBase.ViewTypes)

        Try
            _viewData = viewData
            ' _viewType is assigned only on this path; on the edit path it keeps its default value
            ' when SaveChanges passes it to UpdateQueryName.
            _viewType = viewType
            _customQuery = viewData.Query.GetNewQuery()
            ' Assigning the placeholder raises TextChanged and sets _dataChanged, which is why the
            ' flag is cleared after the blank row is added.
            txtQueryName.Text = "<Please enter new Query Name>"
            AddRequiredQueryItemControl()
            _dataChanged = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LoadQueryData()

        ' The name is loaded before the items, and _dataChanged is cleared last so that the
        ' assignment's TextChanged does not count as a user edit.
        If Not IsNothing(_customQuery) Then
            txtQueryName.Text = _customQuery.QueryName.ToString()
        End If
        LoadQueryItems()
        ' Runs after the stored items so that the blank entry row is placed below them.
        AddRequiredQueryItemControl()
        _dataChanged = False

    End Sub

    Private Sub LoadQueryItems()

        Try
            Dim fieldName As String
            Dim itemGroup As Integer
            Dim itemID As Integer
            Dim operatorType As Integer
            Dim queryValue As String
            Dim upperBandValue As String

            _tblQueryItems = _customQuery.GetQueryItems()
            For Each row As DataRow In _tblQueryItems.Rows

                itemID = CInt(row("QueryItemID"))
                fieldName = row("Fieldname").ToString
                ' A DBNull operator becomes 0, the same operator value a blank row receives.
                If Not Convert.IsDBNull(row("OperatorType")) Then
                    operatorType = CInt(row("OperatorType"))
                Else
                    operatorType = 0
                End If
                ' ToString turns a DBNull value into an empty string, so a missing value loads as
                ' blank text.
                queryValue = row("QueryItemValue").ToString

                upperBandValue = String.Empty

                'temporarily set to zero until the item group is removed
                itemGroup = 0

                ' Items whose field is not in GetFields get no row. Because SaveChanges only
                ' visits rows, such items are neither deleted nor updated when the form is saved.
                If IsValidField(fieldName) Then
                    AddQueryItemControl(itemID, itemGroup, fieldName, _
                                        operatorType, queryValue, upperBandValue)
                End If

            Next row

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub AddQueryItemControl()
        ' Nothing converts to 0 for the Integer parameters and to a null reference for the
        ' strings, so blank rows carry QueryItemID 0.
        AddQueryItemControl(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub


    Private Function IsValidField(ByVal fieldName As String) As Boolean
        '***********************************************************************
        'Description: 
        '-------------
        ' Check if the field is present in the 'master' field list (ie. field list
        ' of the view type).  (Since custom fields may no longer be present they,
        ' are ignored).  If present, the field is added to the query design.

        'Pre-conditions:
        '---------------
        ' _viewData populated

        'Post-conditions:
        '----------------
        ' returns true of the field is present (ie. valid), false if not present
        '***********************************************************************

        For Each field As FieldInfo In GetFields()
            ' The comparison ignores case, so a stored "Surname" matches a column named "SURNAME".
            ' GetFields runs again for every call, so every loaded item queries the view data
            ' again.
            If field.ColumnName.ToLower = fieldName.ToLower Then
                Return True
            End If
        Next

        Return False

    End Function

    Private Sub AddQueryItemControl(ByVal itemID As Integer, _
                                    ByVal itemGroup As Integer, _
                                    ByVal fieldName As String, _
                                    ByVal operatorType As Integer, _
                                    ByVal value As String, _
                                    ByVal upperValue As String)
        '***********************************************************************
        'Description: 
        '-------------
        ' Add a query item UI control (passing in objects to be populated as
        ' possible selections, also pass in values to initially control the UI.
        ' Handle events for when the UI goes from blank to entry.
        '***********************************************************************

        Dim queryItemControl As QueryItemControl
        Dim customFields As List(Of FieldInfo)
        Dim queryOperators As List(Of CustomQuery.QueryOperator)

        'Get the list of available fields & operators
        queryOperators = GetQueryOperators()
        customFields = GetFields()

        'Create a new control and initialize
        queryItemControl = New QueryItemControl()
        ' Each row gets its own field list from GetFields, while the operator list comes from the
        ' shared cached instance.
        queryItemControl.Initialize(customFields, itemID, itemGroup, fieldName, _
                                    operatorType, value, queryOperators)

        'Add the control to the panel
        Me.SuspendLayout()
        PanelQueryItems.Controls.Add(queryItemControl)
        ' Top-docked controls are laid out starting from the back of the z-order. BringToFront
        ' moves the new row to the front, so it is docked last and appears below the rows already
        ' in the panel.
        queryItemControl.Dock = DockStyle.Top
        queryItemControl.BringToFront()
        ' Whenever a row's Unused state changes, the blank-row check runs again. This is how a new
        ' blank row appears after the user starts filling in the last one.
        AddHandler queryItemControl.UnusedChanged, AddressOf AddRequiredQueryItemControl
        Me.ResumeLayout()

    End Sub

    Private Sub AddRequiredQueryItemControl()

        'Check if required
        Dim foundUnused As Boolean

        ' Every control in the panel is cast to QueryItemControl, so the panel must hold only
        ' these rows. Any other control would raise an InvalidCastException here.
        For Each queryItem As QueryItemControl In PanelQueryItems.Controls
            If queryItem.Unused Then
                foundUnused = True
                Exit For
            End If
        Next

        If Not foundUnused Then
            AddQueryItemControl()
        End If

    End Sub


    Private Function GetFields() As List(Of FieldInfo)
        '***********************************************************************
        'Description: 
        '-------------
        ' Load the custom fields that can be added to a view as replacement fields. 

        'Post-conditions:
        '----------------
        ' Field array populated
        '***********************************************************************

        Dim ds As DataSet = _viewData.GetQueriedData(0, "")

        Dim allFields = New List(Of Rdl.RdlFieldInfo)
        Dim customFields = New List(Of FieldInfo)
        Dim field As FieldInfo

        'Get all of the fields
        For Each viewField In _viewData.GetAllFields()

            'Add fields that are visible and still exist (that are visible)
            'in the dataset (ie. filter our custom fields that no longer exist
            If viewField.Value.Visible AndAlso _
            ds.Tables(0).Columns.Contains(viewField.Value.ColumnName) Then

                field = viewField.Value
                If field.Visible Then
                    customFields.Add(field)
                End If
            End If

        Next

        Return customFields

    End Function

    Private Function GetQueryOperators() As List(Of CustomQuery.QueryOperator)
        '***********************************************************************
        'Description: 
        '-------------
        ' Locally store the query operators, if not previously populated.
        '***********************************************************************

        'Get the defined set of operators
        If IsNothing(_queryOperators) Then
            ' Operators are fetched once per form instance and then reused by every row.
            _queryOperators = CustomQuery.GetQueryOperators()
        End If
        Return _queryOperators

    End Function

    Private Sub txtQueryName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQueryName.TextChanged
        _dataChanged = True
    End Sub

    Private Sub SaveChanges()
        Dim isUnused As Boolean

        Try
            ' The name is written first. If this throws, no item changes are written.
            _customQuery.UpdateQueryName(txtQueryName.Text, _viewType)
            For Each queryItem As QueryItemControl In PanelQueryItems.Controls

                isUnused = Not queryItem.Visible


                ' A row that is not visible is deleted by its QueryItemID. A visible row is passed
                ' to UpdateQueryItem only when it reports changes, so unchanged rows cause no
                ' writes.
                If Not queryItem.Visible Then
                    'Delete query item
                    _customQuery.DeleteQueryItem(queryItem.QueryItemID)

                ElseIf queryItem.HasChanges Then
                    'Add or update query item

                    _customQuery.UpdateQueryItem(queryItem.QueryItemID, _
                                                 queryItem.ItemGroup, _
                                                 queryItem.FieldName, _
                                                 queryItem.OperatorType, _
                                                 queryItem.Value, _
                                                 queryItem.UpperValue)
                End If
            Next

            ' btnOK_Click calls Close right after SaveChanges, so the form closes with OK here or
            ' with Abort from the handlers below.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As OleDb.OleDbException

            'Specify for duplicate name errors
            MsgBox(String.Format("A duplicate named query exists elsewhere in Training Manager, please specify a different name.{0}{0}{1}", _
                                 vbCrLf, ex.Message))
            Me.DialogResult = Windows.Forms.DialogResult.Abort

        Catch ex As Exception

            MsgBox(ex.Message)
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Try

    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property QueryName() As String
        Get
            Return txtQueryName.Text
        End Get
    End Property

    Public ReadOnly Property QueryID() As Integer
        Get
            ' Reads from _customQuery, so it fails with a null reference if neither Initialize
            ' method has been called.
            Return _customQuery.QueryID
        End Get
    End Property

#End Region

    Private Function HaveChanges() As Boolean

        ' A name edit is enough to report changes without checking the rows.
        If _dataChanged Then
            Return True
        End If

        For Each queryItem As QueryItemControl In PanelQueryItems.Controls
            If queryItem.HasChanges Then
                Return True
            End If
        Next
        Return False

    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only TextBox controls nested exactly as QueryItemControl, then TableLayoutPanel, then
        ' Panel, then TextBox are checked. The first invalid value shows the message and returns
        ' before anything is saved.
        For Each customcode As Control In Me.PanelQueryItems.Controls
            If TypeOf customcode Is QueryItemControl Then
                For Each ctrl As Control In customcode.Controls
                    If TypeOf ctrl Is TableLayoutPanel Then
                        For Each childControl As Control In ctrl.Controls
                            If TypeOf childControl Is Panel Then
                                For Each tb As Control In childControl.Controls
                                    If TypeOf tb Is TextBox Then
                                        If CheckIfValidCharacters(tb.Text) = False Then
                                            MsgBox("Field query data cannot contain: * ? [ ] ! - # or % characters", MsgBoxStyle.Information, "Unsupported MSAccess character(s)")
                                            Exit Sub
                                        End If
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next

        SaveChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False if the value holds any of the eight characters listed in the OK message. For
    ''' example, "A-1" fails because of "-", and "Smith" passes.
    ''' </summary>
    Private Function CheckIfValidCharacters(ByVal value As String) As Boolean
        If value.Contains("*") Then
            Return False
        ElseIf value.Contains("?") Then
            Return False
        ElseIf value.Contains("[") Then
            Return False
        ElseIf value.Contains("]") Then
            Return False
        ElseIf value.Contains("!") Then
            Return False
        ElseIf value.Contains("-") Then
            Return False
        ElseIf value.Contains("#") Then
            Return False
        ElseIf value.Contains("%") Then
            Return False
        Else
            Return True
        End If
    End Function
End Class
