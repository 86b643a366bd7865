''' <summary>
''' List panel that shows the DataSet from GetDataSource in a DataGridView. Column labels and
''' visibility come from the view's field definitions.
''' </summary>
Public Class ListInfoPanelBase

#Region " Declarations "

    Private _gridView As DataGridView

#End Region

#Region " Properties "

    ''' <summary>
    ''' Returns Grid View we are using for the infopanel
    ''' Version: 3.0.4090.27770
    ''' Date   :        mm/dd/yy
    ''' Time   :        01:02 AM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property GridView() As DataGridView
        Get
            If IsNothing(_gridView) Then
                For Each ctrl As Control In Me.Controls
                    ' The loop does not stop at the first match, so with several grids the last
                    ' one found is cached.
                    If TypeOf ctrl Is DataGridView Then _gridView = CType(ctrl, DataGridView)
                Next
            End If
            Return _gridView

        End Get
    End Property

    ''' <summary>
    ''' Version: 3.0.4090.27770
    ''' Date   :        mm/dd/yy
    ''' Time   :        01:02 AM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property DataBindingSource() As BindingSource
        Get
            If IsNothing(GridView) Then
                Throw New NotImplementedException(String.Format( _
                      "No gridview has been defined on ListInfoPanel: {0}", Me.Name))
            End If

            If IsNothing(GridView.DataSource) Then
                Throw New NotImplementedException(String.Format( _
                     "Datasource property has not been set for GridView: {0}", GridView.Name))
            End If

            ' The grid's DataSource must be a BindingSource. RefreshContents replaces only that
            ' binding source's DataSource, keeping the grid's own binding.
            Return CType(GridView.DataSource, BindingSource)

        End Get
    End Property

    ''' <summary>
    ''' indicates whether extra column should be visible
    ''' which holds the row selector on the left side
    ''' Version: 3.0.4090.22466
    ''' Date   :        mm/dd/yy
    ''' Time   :        12:36 AM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable ReadOnly Property RowHighlightVisible() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Version: 3.0.4090.27770
    ''' Date   :        mm/dd/yy
    ''' Time   :        01:02 AM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected ReadOnly Property CurrentRowView() As DataRowView
        Get
            ' Returns Nothing when the list has no current row.
            Return CType(DataBindingSource.Current, DataRowView)
        End Get

    End Property

#End Region

#Region " Parent Method Overrides "

#Region " RefreshContents "

    Protected Friend Overrides Sub RefreshContents()

        SetTitleText(ParentDisplayName)
        Me.Enabled = HaveCurrentRecord

        'set autogeneratecolumns to true since layouts are saved to
        'the database - no need to design columns any longer
        GridView.AutoGenerateColumns = True

        Dim ds As DataSet = GetDataSource()
        Dim bs As BindingSource = DataBindingSource
        bs.DataSource = ds
        ' Mono's grid makes its rows and columns only when its DataSource is set, so it is bound again.
        GridView.DataSource = Nothing
        GridView.DataSource = bs

        Dim fldList As Dictionary(Of String, FieldInfo)
        fldList = GetViewData.GetAllFields()

        MyGlobals.SetupGridView(Me.GridView, fldList)

        For Each col As DataGridViewColumn In GridView.Columns
            ' Generated columns are named after their data columns. A column with no matching
            ' field entry keeps its generated header and visibility.
            If fldList.ContainsKey(col.Name) Then
                With fldList.Item(col.Name)
                    col.Visible = .Visible
                    col.HeaderText = .FieldLabel
                End With
            End If
        Next col

        GridView.CellBorderStyle = DataGridViewCellBorderStyle.None

        If Not RowHighlightVisible Then
            ' Giving selected cells the background color makes selected rows look unselected.
            GridView.DefaultCellStyle.SelectionBackColor = GridView.BackgroundColor
            GridView.DefaultCellStyle.SelectionForeColor = SystemColors.ControlText
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Left empty so the throwing base version is never reached for list panels.
    ''' </summary>
    Protected Friend Overrides Sub SavePendingChanges()

    End Sub

#End Region

End Class
