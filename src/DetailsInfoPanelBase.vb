''' <summary>
''' Details panel that binds the fields in its TableLayoutPanel to the view's binding source. It
''' saves pending changes when the selection moves.
''' </summary>
Public Class DetailsInfoPanelBase

#Region " Event Handlers "

    ''' <summary>
    ''' Base event handler, can be overridden by external classes
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Handles the m_parentBindingSource position changes, which happen
    ''' when current node changes. Will check for changes made to this view, and
    ''' save changes (if any) when shifting between nodes.
    ''' </remarks>
    Protected Overridable Sub ParentBindingSource_PositionChanged( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles m_parentBindingSource.PositionChanged

        ' WithEvents attaches this handler only once m_parentBindingSource is assigned. The data
        ' source must be a DataSet, or the cast throws. HasChanges covers the whole DataSet, not
        ' just the row being left.
        If Not IsNothing(m_parentBindingSource.DataSource) AndAlso _
            CType(m_parentBindingSource.DataSource, DataSet).HasChanges Then
            SaveChanges()
        End If

    End Sub

#End Region

#Region " Parent Overrides "

    Protected Friend Overrides Sub RefreshContents()
        Debug.Print("DetailsInfoPanel[{0}].RefreshContents()", Me.Name)
        SetTitleText(ParentDisplayName)
        Enabled = HaveCurrentRecord
    End Sub

    Protected Friend Overrides Sub SavePendingChanges()
        Debug.Print("DetailsInfoPanel[{0}].SavePendingChanges()", Me.Name)
        Try
            If HaveCurrentRecord Then
                ' Mono's EndEdit does not pull the focused control's value, so a typed one is written here.
                If TypeOf ActiveControl Is TextBoxBase AndAlso CType(ActiveControl, TextBoxBase).Modified Then
                    For Each b As Binding In ActiveControl.DataBindings
                        b.WriteValue()
                    Next
                End If
                ' EndEdit first commits the current row's edit into the DataSet, so HasChanges can
                ' see it.
                Me.ParentBindingSource.EndEdit()
                If CType(Me.ParentBindingSource.DataSource, DataSet).HasChanges Then
                    SaveChanges()
                End If
            End If
        Catch ex As Exception
            ' Errors are shown and swallowed, so AddRecord still goes on to add the new row.
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region " Record lifetime "

    Friend Overridable Sub AddRecord()

        ' The previous record is saved before AddNew makes the new row current.
        SavePendingChanges()

        Try

            Dim drvParentNewRecord As DataRowView

            drvParentNewRecord = CType(ParentBindingSource.AddNew(), DataRowView)
            ' Mono's AddNew leaves the position on the old row; the new row is made current here.
            ParentBindingSource.Position = ParentBindingSource.IndexOf(drvParentNewRecord)

            Dim dr As DataRow = drvParentNewRecord.Row

            ' initialize all controls with default values
            InitializeDefaultData()
            ' mark the record as added
            If dr.RowState = DataRowState.Unchanged Then dr.SetAdded()
            ' initialize the default control with the default text 
            ' and set the focus on that control.
            HighlightDefaultTextBox()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Friend Sub InitializeDefaultData()
        ' For example, a ViewName of "Course" gives the title "New Course" and the field text
        ' "<New Course>".
        SetTitleText(String.Format("New {0}", GetViewData.ViewName))
        Dim defaultControl As Control
        Dim defaultText = String.Format("<New {0}>", GetViewData.ViewName)

        defaultControl = GetTitleTextControl()
        If Not IsNothing(defaultControl) Then
            defaultControl.Text = defaultText
        End If

    End Sub

    Protected Sub HighlightDefaultTextBox()
        ' Initialize the default text of the default control
        ' set the focus and select the default text 
        Dim defaultControl As Control

        defaultControl = GetTitleTextControl()
        If Not IsNothing(defaultControl) Then
            ' The title field must be bound to a TextBox, or this cast throws.
            CType(defaultControl, TextBox).SelectAll()
            defaultControl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Find control that holds title property
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' Version: 3.0.4191.21197
    ''' Date   :        mm/dd/yy
    ''' Time   :        12:06 PM
    ''' </remarks>
    Private Function GetTitleTextControl() As Control

        ' Only direct children of the layout panel are searched. Only each control's first binding
        ' is compared, ignoring case, with ViewTitleFieldName.
        For Each cnt As Control In GetLayoutPanel.Controls
            If cnt.DataBindings.Count > 0 Then
                If String.Equals(cnt.DataBindings.Item(0).BindingMemberInfo.BindingField, _
                     GetViewData.ViewTitleFieldName, _
                     StringComparison.CurrentCultureIgnoreCase) Then
                    'header control found
                    Return cnt
                End If
            End If
        Next cnt

        'didn't find title text control
        Return Nothing

    End Function

    Protected Sub SaveChanges()

        Dim tlp As TableLayoutPanel
        Dim ctrl As Control

        tlp = GetLayoutPanel()
        If Not IsNothing(tlp) Then
            If tlp.Controls.Count > 0 Then
                ' Moving focus off the control being edited runs its validation, which writes its
                ' value into the row before Validate and Persist.
                ctrl = tlp.Controls(0)
                ctrl.Focus()
            End If
        End If

        Me.Validate()
        Persist()


    End Sub

    Private Sub Persist()

        Dim dt As DataTable

        Try
            ParentBindingSource.EndEdit()

            ' Only the first table of the DataSet is passed to Update.
            dt = CType(ParentBindingSource.DataSource, DataSet).Tables(0)

            Me.GetViewData.Update(dt)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region " Layout "

    Protected Friend Overridable Sub LoadCustomLayout()

        Dim layoutPanel As TableLayoutPanel
        Dim ctrl As Control

        layoutPanel = GetLayoutPanel()

        ' Bindings are cleared before the controls are removed, so the removed controls no longer
        ' hold the binding source.
        For Each ctrl In layoutPanel.Controls
            ctrl.DataBindings.Clear()
            If TypeOf ctrl Is hgComboBox Then
                CType(ctrl, hgComboBox).ClearBindings()
            End If
        Next

        layoutPanel.Controls.Clear()
        Dim ds As DataSet

        Try
            If Not IsNothing(ParentBindingSource) Then

                ds = Me.GetView.GetViewDataSource

                If Not IsNothing(ds) Then
                    'remove and detach data source from binding source
                    'to prevent constraint errors when running filter with
                    'new field setup
                    GetView.ResetBindingSource()

                    'Assign data source to Binding Source
                    ParentBindingSource.DataSource = ds
                    ' The binding source lists the first table's rows, the same table Persist
                    ' saves.
                    ParentBindingSource.DataMember = ds.Tables(0).TableName

                    Customization.LoadCustomLayout(layoutPanel, _
                                                   GetViewData, _
                                                   ParentBindingSource)

                End If

            End If

        Catch ex As Exception
            MsgBox("Unable to set binding: " & ex.Message)
        End Try

        Dim bn As PlainBindingNavigator

        bn = GetBindingNavigator()
        If Not IsNothing(bn) Then
            bn.BindingSource = Me.ParentBindingSource
        End If

    End Sub


#End Region


    Private Function GetLayoutPanel() As TableLayoutPanel

        For Each ctrl As Control In Me.Controls
            ' Returns the first TableLayoutPanel among the direct children. LoadCustomLayout needs
            ' one, because it uses the result outside its Try block.
            If TypeOf ctrl Is TableLayoutPanel Then Return CType(ctrl, TableLayoutPanel)
        Next ctrl

        Return Nothing

    End Function

    Private Function GetBindingNavigator() As PlainBindingNavigator

        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is PlainBindingNavigator Then Return CType(ctrl, PlainBindingNavigator)
        Next ctrl

        Return Nothing

    End Function

End Class
