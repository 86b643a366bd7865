''' <summary>
''' Base user control for a list view: it binds a grid to a BindingSource filled from a ViewDataBase
''' query that a ViewOptionsBase chooses, and stacks info panels that show details of the selected
''' row. SetViewDB stores the data object and, when it is not Nothing, loads the details layout and
''' calls RefreshData, which rebinds the grid and sizes its columns. Option changes and position
''' changes on the binding source trigger reloads through their WithEvents handlers. Derived views
''' must override InfoPanels and set the key and display field names before the panel list is first
''' built. Panel switching, adding, deleting and option changes first call SavePendingChanges on the
''' details panel.
''' </summary>
Public Class ViewBase
    Inherits UserControl

    Private _infoPanelIndex As Integer
    ''' <summary>
    ''' Built once by InfoPanelList from the overridden InfoPanels; Nothing means it is not built
    ''' yet.
    ''' </summary>
    Private _infoPanels As List(Of InfoPanelBase)
    Private _parentKeyFieldName As String
    Private _parentDisplayFieldName As String
    Private _viewType As ViewDataBase.ViewTypes
    ''' <summary>
    ''' Declared WithEvents, so assigning a new BindingSource here moves the PositionChanged handler
    ''' to the new instance.
    ''' </summary>
    Private WithEvents _parentBindingSource As BindingSource
    Private _gridView As DataGridView
    ''' <summary>
    ''' Set only by ShowPanel; while it is Nothing, position changes reload no panel.
    ''' </summary>
    Private _currentInfoPanel As InfoPanelBase = Nothing
    Private _viewDataBase As ViewDataBase

#Region "Properties"
    Friend Property ViewOptions() As ViewOptionsBase
        Get
            Return _viewOptions
        End Get
        Set(ByVal value As ViewOptionsBase)
            _viewOptions = value
        End Set
    End Property

    ''' <summary>
    ''' Searches only direct child controls and caches the result. The loop has no exit, so with
    ''' several grids the last one is kept, whereas GetGridView returns the first. While none is
    ''' found, the search repeats on each access.
    ''' </summary>
    Private ReadOnly Property ViewGridView() As DataGridView
        Get
            If IsNothing(_gridView) Then
                For Each ctrl As Control In Controls

                    If TypeOf ctrl Is DataGridView Then
                        _gridView = ctrl
                    End If
                Next
            End If

            Return _gridView
        End Get
    End Property

    Public Property ViewIndex() As ViewDataBase.ViewTypes
        Get
            Return _viewType
        End Get
        Set(ByVal value As ViewDataBase.ViewTypes)
            _viewType = value
        End Set
    End Property

    Public Property ViewKeyFieldName() As String
        Get
            Return _parentKeyFieldName
        End Get
        Set(ByVal Value As String)
            _parentKeyFieldName = Value
        End Set
    End Property

    Public Property ViewDisplayFieldName() As String
        Get
            Return _parentDisplayFieldName
        End Get
        Set(ByVal Value As String)
            _parentDisplayFieldName = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this replaces the instance without disposing the old one and without rebinding the
    ''' grid, unlike ResetBindingSource.
    ''' </summary>
    Public Property ViewBindingSource() As BindingSource
        Get
            Return _parentBindingSource
        End Get

        Set(ByVal value As BindingSource)
            _parentBindingSource = value
        End Set
    End Property

#End Region

#Region "Initialization and styling"
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent so the designer-created grid already exists and can be
        ' bound to the fresh binding source.
        ResetBindingSource()
    End Sub

    Public Sub ResetBindingSource()
        ' The old source is disposed before it is replaced, and the grid is then pointed at the
        ' new one.
        If Not _parentBindingSource Is Nothing Then _parentBindingSource.Dispose()
        ' Starts with no data source; RefreshData later supplies the DataSet and, when it has
        ' tables, the real DataMember.
        _parentBindingSource = New BindingSource(Nothing, "Table")
        If Not GetGridView() Is Nothing Then GetGridView.DataSource = _parentBindingSource
    End Sub


    Protected Function MyForm() As frmMain
        Return frmMain
    End Function

    Protected Sub SetStatus(ByVal message As String)
        MyForm.SetStatus(message)
    End Sub

    ''' <summary>
    ''' Accepts Nothing, so a view without this kind of tool strip skips it.
    ''' </summary>
    Private Sub InitializeButtons(ByVal ts As ToolStrip)
        If Not IsNothing(ts) Then
            For Each btn As ToolStripItem In ts.Items
                MyForm.InitializeMenuItem(btn)
            Next
        End If
    End Sub

    'Sets the infopanel to fill the infopanel container and the infopanel to default state
    Friend Overridable Sub Initialize()
        'Set DockStyles
        For Each ip As InfoPanelBase In InfoPanelList()
            ip.Dock = DockStyle.Fill
        Next

        'Initialize buttons
        InitializeButtons(GetHeaderToolStrip)
        InitializeButtons(GetPlainToolStrip)

        ' The selector is the InfoPanelSelector inside an InfoPanelContainer; item 0 is the Home
        ' button, so item 1 is the first panel button.
        Dim selector As InfoPanelSelector = PanelSelector
        If Not IsNothing(selector) Then
            selector.Items.Item(1).PerformClick()
        End If

        Dim grid As DataGridView = ViewGridView
        If Not IsNothing(grid) Then
            ' Attaching any handler stops the grid from showing its default data error dialog;
            ' this handler does nothing.
            AddHandler grid.DataError, AddressOf GridViewErrorHandler
        End If
    End Sub

    Public Function GetGridView() As DataGridView
        For Each ctrl As Control In Controls
            If TypeOf ctrl Is DataGridView Then
                Return DirectCast(ctrl, DataGridView)
            End If
        Next
        Return Nothing
    End Function

    Private Sub GridViewErrorHandler(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
    End Sub

    Private ReadOnly Property PanelSelector() As InfoPanelSelector
        Get
            For Each ctrl As Control In Controls
                If TypeOf ctrl Is InfoPanelContainer Then
                    For Each subCtrl As Control In ctrl.Controls
                        If TypeOf subCtrl Is InfoPanelSelector Then
                            Return DirectCast(subCtrl, InfoPanelSelector)
                        End If
                    Next
                End If
            Next
            Return Nothing
        End Get
    End Property
#End Region

#Region "Screen Refresh (due to Options change)"
    Public Sub ViewOptionsChanged()
        RefreshData()
    End Sub
#End Region

#Region "InfoPanel Handling"
    Protected Overridable Function InfoPanels() As InfoPanelBase()
        ' Derived views must override this to return their panels in selector button order; the
        ' base always throws.
        Throw New Exception("Must override InfoPanelSequence to define order of infopanels")
    End Function

    Protected Function InfoPanelList() As List(Of InfoPanelBase)
        ' Filled only on the first call, so ViewKeyFieldName, ViewDisplayFieldName and ViewIndex
        ' must be set before then; later changes are not copied to the panels.
        If IsNothing(_infoPanels) Then
            _infoPanels = New List(Of InfoPanelBase)

            For Each ip As InfoPanelBase In InfoPanels()
                With ip
                    .ParentKeyFieldName = ViewKeyFieldName
                    .ParentDisplayFieldName = ViewDisplayFieldName
                    .Category = ViewIndex
                End With
                _infoPanels.Add(ip)
            Next
        End If
        Return _infoPanels
    End Function

    ''' <summary>
    ''' Returns the first details panel in the list, or Nothing. AddRecord uses the result without a
    ''' null check.
    ''' </summary>
    Protected Function GetDetailsInfoPanel() As DetailsInfoPanelBase
        For Each ip As InfoPanelBase In InfoPanelList()
            If TypeOf ip Is DetailsInfoPanelBase Then
                Return DirectCast(ip, DetailsInfoPanelBase)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Does nothing when the view has no details panel.
    ''' </summary>
    Friend Sub SavePendingChanges()
        Dim detailsInfoPanel As DetailsInfoPanelBase = GetDetailsInfoPanel()
        If Not IsNothing(detailsInfoPanel) Then
            detailsInfoPanel.SavePendingChanges()
        End If
    End Sub

    'Brings applicable infopanel to Front, based on sequence of InfoPanels collection set form designer
    Protected Sub ShowPanel(ByVal panelIndex As Integer)
        'panelIndex indicates index of InfoPanels collection in the designer
        'Since toolstrip button index starts at 0, add 1 to skip first Home button
        Dim btn As ToolStripItem = PanelSelector.Items(panelIndex + 1)
        ' Example: panelIndex 0 selects item 1, the first button after Home.
        ShowPanel(btn)
    End Sub

    Protected Sub ShowPanel(ByVal btn As ToolStripItem)
        'If modifications were made, save the changes
        SavePendingChanges()

        ' Check marks are exclusive: only the clicked ToolStripButton on the owning strip stays
        ' checked, and other item types are left alone.
        Dim toolStrip As ToolStrip = btn.Owner
        For Each button As ToolStripItem In toolStrip.Items
            If TypeOf button Is ToolStripButton Then
                DirectCast(button, ToolStripButton).Checked = (button Is btn)
            End If
        Next

        'Subtract 1 to account for Home button
        Dim btnIndex As Integer = toolStrip.Items.IndexOf(btn) - 1
        ' Example: a button at item position 3 gives btnIndex 2, the third entry of InfoPanels, so
        ' the button order must match that array's order.
        Dim ip As InfoPanelBase = DirectCast(InfoPanels.GetValue(btnIndex), InfoPanelBase)
        ip.BringToFront()
        ' Recorded before loading so that LoadCurrentInfoPanel and the PositionChanged handler
        ' refresh this panel.
        _currentInfoPanel = ip

        'Load the screen information
        LoadCurrentInfoPanel()
    End Sub

    Friend Sub LoadCurrentInfoPanel()
        If Not IsNothing(CurrentInfoPanel) Then
            CurrentInfoPanel.RefreshContents()
        End If
    End Sub

#End Region

#Region "Add/Delete Record"
    Friend Sub AddRecord()
        'Navigate to the infopanel used for adding records
        ShowPanel(0)

        ' ShowPanel(0) has already saved pending edits and brought the first panel forward before
        ' the details panel starts a new record.
        GetDetailsInfoPanel.AddRecord()
    End Sub

    Friend Sub DeleteRecord()
        'Save pending changes to the current record
        SavePendingChanges()

        'Bail out if current record was already deleted
        If CurrentRecordID = 0 Then Exit Sub

        'Go back home
        ShowPanel(0)

        ' {0} is a line break and {1} the view's name, which leaves a blank line before and after
        ' the caution text.
        Dim message As String = _
        String.Format("You are about to delete the current {1} record{0}" _
            & "{0}Caution: This will delete the record as well as " _
            & "all related data.{0}" _
            & "{0}Are you sure you wish to delete this record?", _
        vbNewLine, Me.GetViewDataBase().ViewName)

        If MsgBox(message, _
            MsgBoxStyle.YesNo + MsgBoxStyle.Question) _
            = MsgBoxResult.Yes Then
            Try
                ' The current item must be a DataRowView; a failed cast lands in the outer Catch
                ' and is shown as a message.
                Dim dataRow As DataRow = _
                    DirectCast(_parentBindingSource.Current, DataRowView).Row
                If Not IsNothing(dataRow) AndAlso Not _
                    dataRow.RowState = DataRowState.Detached Then
                    'Delete current record
                    dataRow.Delete()
                    Try
                        ' Delete only marks the row, and Update is then asked to persist the
                        ' table. On failure, RejectChanges restores the row in the table and the
                        ' rethrow reaches the outer message box.
                        GetViewDataBase.Update(dataRow.Table)
                    Catch
                        dataRow.RejectChanges()
                        Throw
                    End Try
                    ' Steps the selection back one row. When the position actually changes, this
                    ' raises PositionChanged and reloads the current panel.
                    _parentBindingSource.CurrencyManager.Position -= 1
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Function GetHeaderToolStrip() As HeaderToolStrip
        For Each ctrl As Control In Controls
            If TypeOf ctrl Is HeaderToolStrip Then
                Return DirectCast(ctrl, HeaderToolStrip)
            End If
        Next
        Return Nothing
    End Function

    Private Function GetPlainToolStrip() As PlainToolStrip
        For Each ctrl As Control In Controls
            If TypeOf ctrl Is PlainToolStrip Then
                Return DirectCast(ctrl, PlainToolStrip)
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region "Grid View Initialization"

    'Grabs the data to bind to the view, and assigns to parentBindingSource
    Friend Overridable Function GetViewDataSource() As DataSet
        ' Uses no sort: an empty sort string and SortOrder.None.
        Return GetViewDataSource(String.Empty, SortOrder.None)
    End Function

    Friend Overridable Function GetViewDataSource(ByVal sort As String, _
    ByVal sortorder As SortOrder) As DataSet
        Dim qdb As ViewDataBase = GetViewDataBase()

        ' ViewOptions must already be set. Its query ID and its parameter, converted to text, pick
        ' the query, together with the sort arguments.
        Return qdb.GetQueriedData(ViewOptions.GetQueryID(), _
            ViewOptions.GetParameter().ToString(), sort, sortorder)

    End Function

    Friend Function GetViewDataBase() As ViewDataBase
        Return _viewDataBase
    End Function

    Friend Sub SetViewDB(ByVal viewDataBase As ViewDataBase)

        _viewDataBase = viewDataBase

        'Create binding source if view is training status
        If Not IsNothing(viewDataBase) Then
            ' Only the TrainingStatus view gets a fresh binding source here; other views keep the
            ' one made in the constructor.
            If viewDataBase.ViewType = ViewDataBase.ViewTypes.TrainingStatus Then
                ResetBindingSource()
            End If
        End If

        'Load the screen if view was set
        If Not IsNothing(viewDataBase) Then
            ' Runs only for a non-Nothing data object; passing Nothing just clears the stored
            ' reference.
            LoadCustomLayout()
            RefreshData()
        End If


    End Sub

    Protected Friend Overridable Sub RefreshData()
        'Show loading message
        SetStatus("Loading...")

        'Enable AutoGenerateColumns.  This is needed when the DataSource is granted
        ViewGridView.AutoGenerateColumns = True

        ' Stays Nothing when retrieval throws. The binding steps are then skipped and the grid
        ' keeps its old data, but the status is still cleared and the layout reset below.
        Dim ds As DataSet = Nothing
        Try
            ds = GetViewDataSource()
        Catch ex As Exception
            SetStatus(Nothing)
            MsgBox(String.Format("Unable to retrieve data for this list.{0}{0}{1}", vbNewLine, ex.Message))
        End Try

        If Not IsNothing(ds) Then
            Try
                Dim hts As HeaderToolStrip = GetHeaderToolStrip()
                If Not IsNothing(hts) Then
                    hts.HeadingText = ViewOptions.ViewTitle
                End If

                ' Mono's grid makes its columns only when its DataSource is set and fails on a
                ' list reset while bound, so it is unbound while the data changes.
                ViewGridView.DataSource = Nothing
                ' Mono keeps a position past the end of a shorter new list and its bound details
                ' then fail, so the position is brought within the new rows first.
                If ds.Tables.Count > 0 AndAlso ViewBindingSource.Position >= ds.Tables(0).Rows.Count Then ViewBindingSource.Position = ds.Tables(0).Rows.Count - 1
                ' Example: if the old position was 9 and the new first table has 5 rows, the
                ' position becomes 4 before the new data is attached.
                ViewBindingSource.DataSource = ds
                ' Only the first table is shown; with no tables, DataMember keeps its earlier
                ' value.
                If ds.Tables.Count > 0 Then ViewBindingSource.DataMember = (ds.Tables(0).TableName)
                ViewGridView.DataSource = ViewBindingSource

                'Align fieldlabels with columnheaders
                Dim fields As Dictionary(Of String, FieldInfo) = _
                    GetViewDataBase().GetAllFields()
                ' Columns whose name has no FieldInfo entry keep their generated header and
                ' visibility. Any exception in this binding block is swallowed.
                With ViewGridView
                    For Each col As DataGridViewColumn In .Columns
                        If fields.ContainsKey(col.Name) Then
                            Dim fld As FieldInfo = fields(col.Name)
                            col.Visible = fld.Visible
                            col.HeaderText = fld.FieldLabel
                        End If
                    Next
                End With
            Catch ex As Exception
            End Try
        End If

        'Clear loading message
        SetStatus(Nothing)
        ' Runs even when loading failed, so column widths are recomputed for whatever the grid
        ' currently shows.
        ResetGridLayout()


    End Sub
    Protected Sub ResetGridLayout()
        'Call AutoResizeColumns for widths of all cells
        ViewGridView.ScrollBars = ScrollBars.None
        ViewGridView.AutoResizeColumns( _
            DataGridViewAutoSizeColumnsMode.AllCells)


        'Store actual grid width
        Dim actualGridWidth As Integer = 0

        'Loop through all columns
        For index As Integer = 0 To ViewGridView.Columns.Count - 1
            'Check if column is visible
            If ViewGridView.Columns(index).Visible Then
                'Set width of column possible between 50 and 250 or less if it's
                'smaller
                If ViewGridView.Columns(index).Width > 250 Then

                    ' Example: auto widths of 300, 30 and 120 become 250, 50 and 120, for a total
                    ' of 420.
                    ViewGridView.Columns(index).Width = 250

                ElseIf ViewGridView.Columns(index).Width < 50 Then

                    ViewGridView.Columns(index).Width = 50

                End If
                ' Only visible columns count toward the total that is compared with the parent's
                ' width.
                actualGridWidth += ViewGridView.Columns(index).Width

            Else

                'Collapse the column (Windows turns a width under MinimumWidth into MinimumWidth; Mono throws)
                ViewGridView.Columns(index).Width = ViewGridView.Columns(index).MinimumWidth

            End If
        Next

        'Check if actual width is less as current screen size
        If actualGridWidth < Parent.Width Then
            ' When the visible columns are narrower than the parent, Fill stretches them to the
            ' grid width. Switching back to None right after keeps those widths but stops further
            ' automatic sizing.
            ViewGridView.AutoSizeColumnsMode = _
                DataGridViewAutoSizeColumnsMode.Fill
        End If

        ViewGridView.AutoSizeColumnsMode = _
            DataGridViewAutoSizeColumnsMode.None


        ViewGridView.ScrollBars = ScrollBars.Both
    End Sub


#End Region


#Region "Display Details"

    Protected ReadOnly Property CurrentInfoPanel() As InfoPanelBase
        Get
            Return _currentInfoPanel
        End Get
    End Property

    Friend Sub SetViewOptionsData()
        ViewOptions.InitializeQueryMaintenanceControl()
    End Sub

    'Loads the custom layout of the details infopanel
    Friend Overridable Sub LoadCustomLayout()
        For Each ip As InfoPanelBase In InfoPanelList()
            If TypeOf ip Is DetailsInfoPanelBase Then
                ' Only the first details panel gets its layout loaded.
                DirectCast(ip, DetailsInfoPanelBase).LoadCustomLayout()
                Exit Sub
            End If
        Next
    End Sub

    'Returns the current selected record ID
    Protected ReadOnly Property CurrentRecordID() As Integer
        Get
            ' When there is no binding source, no current item or a DBNull key, no Return runs and
            ' Integer's default 0 is the result; DeleteRecord treats 0 as nothing to delete. A
            ' current item with no key field name throws.
            If Not IsNothing(_parentBindingSource) Then
                If Not IsNothing(_parentBindingSource.Current) Then
                    If String.IsNullOrEmpty(_parentKeyFieldName) Then
                        Throw New Exception _
                            ("Must specify ParentKeyFieldName in designer")
                    Else
                        With DirectCast(_parentBindingSource.Current, DataRowView)
                            If Not Convert.IsDBNull(.Item(_parentKeyFieldName)) Then
                                Return CInt(.Item(_parentKeyFieldName))
                            End If
                        End With
                    End If
                End If
            End If
        End Get
    End Property

    Private Sub parentBindingSource_PositionChanged _
        (ByVal sender As Object, ByVal e As EventArgs) _
    Handles _parentBindingSource.PositionChanged
        ' Keeps the visible panel in step with the selected row; before the first ShowPanel there
        ' is no panel to reload.
        If Not IsNothing(CurrentInfoPanel) Then
            LoadCurrentInfoPanel()
        End If
    End Sub

    Private WithEvents _viewOptions As ViewOptionsBase
    Private Sub _viewOptions_ViewOptionsChanged(ByVal sender As ViewOptionsBase, ByVal e As EventArgs) Handles _viewOptions.ViewOptionsChanged
        ' Edits are saved before RefreshData replaces the data under the binding source.
        SavePendingChanges()
        RefreshData()
    End Sub
#End Region

#Region "Print"
    Friend Overridable Sub PrintList(ByVal preview As Boolean, _
    ByVal sort As String, ByVal sortorder As SortOrder)
        ' The sort applies only to this printed copy; the grid is not rebound.
        Dim ds As DataSet = GetViewDataSource(sort, sortorder)

        'Get the field list selected in the View Options
        Dim list As List(Of RDL.RdlFieldInfo) = New List(Of RDL.RdlFieldInfo)
        Dim fieldList As List(Of FieldInfo) = New List(Of FieldInfo)
        For Each field As KeyValuePair(Of String, FieldInfo) _
            In GetViewDataBase().GetAllFields()
            ' Keeps only visible fields that also exist as columns in the first result table, in
            ' the dictionary's enumeration order.
            If field.Value.Visible Then
                'Check if the field is available in the dataset retrieved
                If Not IsNothing(ds) AndAlso ds.Tables.Count > 0 AndAlso _
                    ds.Tables(0).Columns.Contains(field.Value.ColumnName) Then
                    list.Add(New RDL.RdlFieldInfo(field.Value.ColumnName, _
                        field.Value.FieldLabel, True, 2))
                End If
            End If
        Next

        If IsNothing(ds) OrElse ds.Tables.Count = 0 OrElse _
            ds.Tables(0).Rows.Count = 0 Then
            ' An empty result shows a message instead of an empty report.
            MsgBox("No record(s) to display", vbInformation)
        Else
            'Display report using RDL
            Reports.ShowDynamicReport(ds, list, GetHeaderToolStrip.HeadingText)
        End If
    End Sub

    Friend Overridable Sub PrintDetails(ByVal preview As Boolean, _
    ByVal currentRecordOnly As Boolean)
        ' Derived views that support printing details must override this; the base always throws,
        ' as GetSortColumn below does.
        Throw New System.NotImplementedException("The PrintDetails method must be implemented!")
    End Sub

    Friend Overridable Function GetSortColumn() As String
        Throw New Exception("Feature GetSortColumn not implemented correctly.")
    End Function

#End Region

End Class
