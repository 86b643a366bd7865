Imports System.IO
Imports Training_Manager_3.frmNoDatabase
Imports Training_Manager_3.ViewBase
Imports Training_Manager_3.ViewDataBase

Public Class frmMain

    Dim LicenseCheckCompleted As Boolean

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        SetStatus(Nothing)
        
        Dim index As Integer = 0
        For Each v As ViewBase In GetViews()
            v.Dock = DockStyle.Fill
            v.Initialize()
            ' The loop index is cast to ViewTypes, so the Nth view gets the options control for
            ' enum value N. Reordering GetViews or the enum mismatches views and options.
            v.ViewOptions = NavBar1.GetViewOptionsControl(CType(index, ViewDataBase.ViewTypes))
            index += 1
        Next

        InitializeMenus()

        ' This starts the form in the no-database state: views cleared, database menus and the
        ' main panel hidden, until Shown opens the saved file.
        OpenDatabase(Nothing)

        SetResizeHandler()
    End Sub

    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not LicenseCheckCompleted Then
            ' The flag is set before any dialog is shown, so the license check and database prompt
            ' run once.
            LicenseCheckCompleted = True
            If Not HaveValidLicense() Then
                Me.Close()
                Return
            End If
            ' An empty saved path, which Closing writes when no database is open, leads to the
            ' no-database dialog.
            If Not String.IsNullOrEmpty(My.Settings.DatabasePath) Then
                OpenDatabase(My.Settings.DatabasePath)
            Else
                ShowNoDatabaseDialog()
            End If
        End If
    End Sub

    Private Sub ShowNoDatabaseDialog()

        Using nodb As New frmNoDatabase
            If nodb.ShowDialog() = DialogResult.OK Then
                If nodb.Choice = choices.create Then
                    NewDatabase()
                ElseIf nodb.Choice = choices.open Then
                    OpenDatabase()
                End If
            End If
        End Using

    End Sub

    Private Function HaveValidLicense() As Boolean
        If (Activation.IsActivated) Then Return True
        Dim showLicenseDlog As Boolean
        Using showLicense As New frmActivationRequired
            showLicenseDlog = showLicense.ShowDialog() = DialogResult.OK
        End Using
        If (showLicenseDlog) Then
            ShowActivationDialog()
        End If
        ' This is checked again because the activation dialog may have activated the product. An
        ' unexpired demo also allows use.
        If (Activation.IsActivated OrElse Activation.DemoDays > 0) Then
            Return True
        End If
        ' Nothing converts to False for a Boolean return.
        Return Nothing
    End Function

    Private Sub ShowActivationDialog()
        Using frm As New frmActivate
            frm.ShowDialog()
            If (frm.ActivateByPhone) Then
                Using activateByPhone As New frmActivateByPhone
                    ' The email and product key already entered are carried over, so they need not
                    ' be typed again.
                    activateByPhone.txtEmail.Text = frm.txtEmail.Text
                    activateByPhone.txtProductKey.Text = frm.txtProductKey.Text
                    activateByPhone.ShowDialog()
                End Using
            End If
        End Using
    End Sub

    Private Sub frmMain_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim db As String = String.Empty
        If Not IsNothing(Me.Employee) Then
            db = Me.Employee.ConnectionInfo.DatabasePath
        End If
        ' An empty string is stored when no database is open, so the next start does not reopen
        ' anything.
        My.Settings.DatabasePath = db
        ' The selected NavBar group is stored as its integer value.
        My.Settings.DefaultViewIndex = CInt(ViewIndex)

    End Sub

    Private Sub mnuActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuActivate.Click
        ShowActivationDialog()
    End Sub

#Region " Properties "

    Friend ReadOnly Property Employee() As Employee
        Get
            Return CType(EmployeeView1.GetViewDataBase(), Employee)
        End Get
    End Property

    Friend ReadOnly Property TrainingEvent() As TrainingEvent
        Get
            Return CType(TrainingEventView1.GetViewDataBase(), TrainingEvent)
        End Get
    End Property

    Friend ReadOnly Property Training() As Training
        Get
            Return CType(TrainingView1.GetViewDataBase(), Training)
        End Get
    End Property

    Friend ReadOnly Property Role() As Role
        Get

            Return CType(RoleView1.GetViewDataBase(), Role)
        End Get
    End Property

    Friend ReadOnly Property TrainingStatus() As TrainingStatus
        Get
            Return CType(StatusView1.GetViewDataBase(), TrainingStatus)
        End Get
    End Property

#End Region

#Region " Menus "

    ''' <summary>
    ''' Initialize all menus
    ''' </summary>
    Private Sub InitializeMenus()

        For Each menu As ToolStripMenuItem In mnuMain.Items
            InitializeMenuItem(menu)
        Next

    End Sub
    ''' <summary>
    ''' Sets a handler for the resizing event.
    ''' </summary>
    Private Sub SetResizeHandler()
        ' ResizeEnd is not raised when the window is maximized, so Resize is also hooked and
        ' filtered to the maximized state.
        AddHandler Me.ResizeEnd, AddressOf Me.HandleResizeEvent
        AddHandler Me.Resize, AddressOf Me.HandleMaximizeEvent
    End Sub

    ''' <summary>
    ''' Handles the resizing event.
    ''' </summary>
    Private Sub HandleResizeEvent(ByVal sender As Object, ByVal e As EventArgs)
        ' With no database open, the views hold no data object, and refreshing would have nothing
        ' to load.
        If CurrentView().GetViewDataBase Is Nothing = False Then
            CurrentView.RefreshData()
        End If
    End Sub

    Private Sub HandleMaximizeEvent(ByVal sender As Object, ByVal e As System.EventArgs)
        If CurrentView().GetViewDataBase IsNot Nothing Then
            If (WindowState = FormWindowState.Maximized) Then
                CurrentView.RefreshData()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Initialize the default menu item.
    ''' </summary>
    ''' <param name="item">The <see cref="ToolStripMenuItem"/> to initialize.</param>
    ''' <remarks>If the item has sub-menu items, they are recursively initialized.</remarks>
    Friend Sub InitializeMenuItem(ByVal item As ToolStripItem)
        ' If this is a ToolStripButton or doesn't have dropdown items,
        ' simply set the handler to the Click event
        If TypeOf item Is ToolStripMenuItem OrElse TypeOf item Is ToolStripButton Then
            AddHandler item.Click, AddressOf Me.HandleMenuItem
        End If

        ' If this item has sub-items, call this recursively for each sub-item.
        If TypeOf item Is ToolStripDropDownItem Then
            For Each subItem As ToolStripItem In DirectCast(item, ToolStripDropDownItem).DropDownItems
                InitializeMenuItem(subItem)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Handles a menu item, by calling <see cref="HandleCommand"/>
    ''' </summary>
    Private Sub HandleMenuItem(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As ToolStripItem = DirectCast(sender, ToolStripItem)
        ' Commands are dispatched by the control's Name, so renaming a menu item or button in the
        ' designer silently disconnects it from its Case in HandleCommand.
        HandleCommand(item.Name)
    End Sub

    ''' <summary>
    ''' Handles the command.
    ''' </summary>
    ''' <param name="cmd">The string name of the command</param>
    ''' <remarks>General routine that delegates commands.</remarks>
    Friend Sub HandleCommand(ByVal cmd As String)

        Select Case cmd
                'File Menu

            Case "mnuCustomize"
                Dim customize As frmCustomization = New frmCustomization
                Try
                    customize.ViewData = CurrentView().GetViewDataBase()

                    If customize.ShowDialog() = DialogResult.OK Then
                        CurrentView().LoadCustomLayout()
                        CurrentView().RefreshData()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                Finally
                    ' Disposed in Finally so the dialog is released even when ShowDialog or the
                    ' reload throws.
                    If (Not customize Is Nothing) Then
                        customize.Dispose()
                    End If
                End Try

            Case "mnuOptions"
                Using options As frmOptions = New frmOptions
                    ' Options reads from the employee data object, which exists only while a
                    ' database is open. The menu item is hidden otherwise.
                    options.Init(Me.Employee.Settings, Me.Employee.Attachments)
                    options.ShowDialog()
                End Using

            Case "mnuContents"
                HelpManager.HelpContents()

            Case "mnuContactUs"
                Web.OpenContactUsPage()

            Case "mnuTechnicalSupport"
                Web.OpenTechSupportPage()

            Case "mnuAbout"
                Using about As New frmAbout
                    about.ShowDialog()
                End Using

            Case "mnuNewDatabase"
                NewDatabase()

            Case "btnPreviewList", "mnuPreviewList"
                ' Print preview for a list
                Dim sortColumn As String = String.Empty
                ' This assumes the view's first child control is its DataGridView. The grid's
                ' current sort is passed on so the printout matches the on-screen order.
                Dim sortOrder As System.Windows.Forms.SortOrder = CType(CurrentView.Controls(0), DataGridView).SortOrder
                ' An unsorted grid has no SortedColumn, and the column name then stays empty.
                If Not IsNothing(CType(CurrentView.Controls(0), DataGridView).SortedColumn) Then sortColumn = CType(CurrentView.Controls(0), DataGridView).SortedColumn.Name
                CurrentView.PrintList(True, sortColumn, sortOrder)

            Case "btnPreviewDetails", "mnuPreviewDetails"
                ' Set print properties using Page Setup dialog and display 
                ' a PrintPreviewDialog to print the document. 
                CurrentView.PrintDetails(True, True)

            Case "btnPreviewDetailsAll", "mnuPreviewDetailsAll"
                ' Set print properties using Page Setup dialog and display 
                ' a PrintPreviewDialog to print the document. 
                CurrentView.PrintDetails(True, False)

            Case "btnNew"
                CurrentView.AddRecord()

            Case "btnDelete"
                CurrentView.DeleteRecord()

            Case "btnRefresh"
                CurrentView.RefreshData()

            Case "mnuOpenDatabase"
                OpenDatabase()

            Case "mnuCloseDatabase"
                ' An empty path closes the database.
                OpenDatabase(String.Empty)

            Case "toolHelp"
            Case "mnuUpgradeDatabase"
                UpgradeDatabase(Nothing)

            Case "mnuExit"
                Me.Close()

                ' Edit Menu
            Case "mnuAddEmployee"
                CurrentView.AddRecord()
            Case "mnuDeleteEmployee"
                CurrentView.DeleteRecord()
            Case "mnuAddTraining"
                CurrentView.AddRecord()
            Case "mnuDeleteTraining"
                CurrentView.DeleteRecord()
            Case "mnuAddRole"
                CurrentView.AddRecord()
            Case "mnuDeleteRole"
                CurrentView.DeleteRecord()
            Case "mnuAddTrainingEvent"
                CurrentView.AddRecord()
            Case "mnuDeleteTrainingEvent"
                CurrentView.DeleteRecord()

                ' View Menu
            Case "mnuViewEmployees"
                SetView(ViewTypes.Employee)
            Case "mnuViewTraining"
                SetView(ViewTypes.Training)
            Case "mnuViewRoles"
                SetView(ViewTypes.Role)
            Case "mnuViewTrainingEvent"
                SetView(ViewTypes.TrainingEvent)
            Case "mnuViewStatus"
                SetView(ViewTypes.TrainingStatus)

                ' Pass these messages to the controls in the focus
            Case "mnuUndo"
                ' These codes must match the Case numbers in DoTextBoxCommand and
                ' DoComboBoxCommand: 0 undo, 1 copy, 2 cut, 3 paste, 4 can-undo query, 5 clear, 6
                ' select all.
                GetFocusedControl(0)
            Case "mnuClear"
                GetFocusedControl(5)
            Case "mnuCut"
                GetFocusedControl(2)
            Case "mnuCopy"
                GetFocusedControl(1)
            Case "mnuPaste"
                GetFocusedControl(3)
            Case "mnuSelectAll"
                GetFocusedControl(6)

            Case "mnuSaveChanges"
                CurrentView.SavePendingChanges()

                ' Help Menu
            Case "mnuHelpContents", "btnHelp"
                HelpManager.HelpContents()
        End Select

    End Sub

    ''' <summary>
    ''' The new file is opened only when CreateDatabase returned True. A cancelled dialog or an
    ''' exception leaves tmpResult False.
    ''' </summary>
    Private Sub NewDatabase()
        Dim tmpResult As Boolean
        Dim tmpFileName As String = String.Empty

        Try
            Using dlg As New SaveFileDialog
                dlg.Filter = "Microsoft Access File(*.mdb)| *.mdb"

                If dlg.ShowDialog() = DialogResult.OK Then
                    If Not String.IsNullOrEmpty(dlg.FileName) Then
                        tmpFileName = dlg.FileName
                        tmpResult = CreateDB.CreateDatabase(tmpFileName)
                    End If
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        If tmpResult = True Then
            OpenDatabase(tmpFileName)
        End If
    End Sub

    Public Sub OpenDatabase()

        Using dlg As New OpenFileDialog
            dlg.Filter = "Microsoft Access File(*.mdb)| *.mdb"

            If dlg.ShowDialog() = DialogResult.OK Then
                ' The current database is closed before the new one is tried, so if the new file
                ' fails to open, no database stays open. DoEvents lets the cleared window repaint
                ' before the load starts.
                OpenDatabase(String.Empty)
                Application.DoEvents()

                OpenDatabase(dlg.FileName)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Open a specific database
    ''' </summary>
    ''' <remarks>
    ''' The <paramref name="filename"/> parameter cane be 
    ''' the file path or an empty string (without quotes)
    ''' to close an open database.
    ''' </remarks>
    Friend Sub OpenDatabase(ByVal filename As String)

        ' Nothing or an empty string closes the current database.
        If String.IsNullOrEmpty(filename) Then
            SetCurrentDatabase(New ConnectionInfo(Nothing))
            Exit Sub
        End If

        Dim ci As New ConnectionInfo(filename)
        Try
            SetStatus("Verifying connection")
            ' OrElse skips the connection attempt when the file does not exist.
            If File.Exists(filename) = False OrElse _
                DataHelper.VerifyCanConnect(ci.ConnectionString) = False Then

                ' Assume the database has been moved
                My.Settings.DatabasePath = String.Empty
                Throw New Exception(String.Format("Unable to open database: {0}{1}{0}{0}The file is missing or inaccessible.", vbCrLf, filename))
            Else
                ' We're OK
            End If
        Catch ex As Exception
            SetStatus(Nothing)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

        ' A version 3 file opens directly. A version 2 file is only offered for conversion into a
        ' new file, and anything else is reported as locked or invalid.
        If CreateDB.IsTrainingManager3DB(ci.ConnectionString) Then
            SetCurrentDatabase(ci)
            My.Settings.DatabasePath = filename
        ElseIf CreateDB.IsTrainingManager2DB(ci.ConnectionString) Then
            If MessageBox.Show(String.Format("The file {0} appears to be of an older format.{1}{1}Would you like to convert it?{1}{1}(Your original file will be left intact)", _
                        filename, vbCrLf), _
                        "Open Database", _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                UpgradeDatabase(filename)
            Else
                SetStatus(String.Empty)
            End If
        Else
            MsgBox("There was an error opening the database. It may be locked or an invalid file.", MsgBoxStyle.Information, "Error opening database")
            SetStatus(String.Empty)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Sets all the views to a particular database
    ''' </summary>
    Private Sub SetCurrentDatabase(ByVal ci As ConnectionInfo)

        Dim result As Boolean = False
        ' This runs before the IsValid test, so an invalid ConnectionInfo clears every view's data
        ' object. The resize handlers and Closing rely on that Nothing.
        InitializeViewBases(ci)
        If ci.IsValid = True Then
            Try
                SetStatus("Opening Database")
                ' Layout is suspended while all five views load, to avoid relayout after each one.
                Me.SuspendLayout()
                For Each v As ViewBase In GetViews()
                    SetStatus(String.Format("Loading view {0}", v.GetViewDataBase().ViewName))

                    v.SetViewOptionsData()
                    v.LoadCustomLayout()
                    v.RefreshData()
                Next
                Me.ResumeLayout()
                SetStatus(Nothing)

                ' Open the last view: on the first load, the one saved on close
                Static loaded As Boolean
                SetView(If(loaded, ViewIndex, CType(My.Settings.DefaultViewIndex, ViewTypes)))
                loaded = True
                result = True
            Catch ex As Exception
                Me.ResumeLayout()
                SetStatus(Nothing)
                ' On any load failure the views are reset to no database, so no view keeps a
                ' partly loaded data object. The menus below are then hidden.
                ci = New ConnectionInfo(Nothing)
                InitializeViewBases(ci)
                ' display error
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

        ' After a successful load, Customize and Edit are left alone, because NavGroupChanged
        ' hides them for the status view. They follow ci.IsValid only when no database is loaded.
        If result = False Then
            mnuCustomize.Available = ci.IsValid
            mnuEdit.Available = ci.IsValid
        End If
        mnuView.Available = ci.IsValid
        mnuCloseDatabase.Available = ci.IsValid
        mnuPreview.Available = ci.IsValid

        toolStripSeparator.Available = ci.IsValid

        mnuOptions.Available = ci.IsValid

        ToolStripToolsSeparator.Available = ci.IsValid

        ' Spell check is hidden whether or not a database is open.
        toolStripSeparatorToolsMenu.Available = False
        mnuSpellCheck.Available = False
        PanelMain.Visible = ci.IsValid

        Me.Text = String.Format("Training Manager 3 - {0}", ci.DisplayText)
    End Sub

    Private Sub InitializeViewBases(ByVal ci As ConnectionInfo)

        If ci.IsValid = True Then
            EmployeeView1.SetViewDB(New Employee(ci))
            RoleView1.SetViewDB(New Role(ci))
            TrainingView1.SetViewDB(New Training(ci))
            StatusView1.SetViewDB(New TrainingStatus(ci))
            TrainingEventView1.SetViewDB(New TrainingEvent(ci))

        Else
            EmployeeView1.SetViewDB(Nothing)
            RoleView1.SetViewDB(Nothing)
            TrainingView1.SetViewDB(Nothing)
            StatusView1.SetViewDB(Nothing)
            TrainingEventView1.SetViewDB(Nothing)
        End If
    End Sub

    ''' <summary>
    ''' With no file name, the user picks the source file in the upgrade dialog. The upgraded file
    ''' is opened only when the dialog returns OK with a path.
    ''' </summary>
    Private Sub UpgradeDatabase(ByVal oldFileName As String)
        Dim db As String = Nothing
        Using frm As New frmUpgrade
            If Not String.IsNullOrEmpty(oldFileName) Then
                frm.txtOriginalDatabase.Text = oldFileName
            End If
            If (frm.ShowDialog() = DialogResult.OK) Then
                db = frm.UpgradedDatabaseFile
            End If
            frm.Close()
        End Using
        If Not String.IsNullOrEmpty(db) Then
            OpenDatabase(db)
        End If
    End Sub

    ''' <summary>
    ''' Get which window has the focus and pass off 
    ''' the command.
    ''' </summary>
    ''' <param name="prop">One of the Win32API commands as integer.</param>
    ''' <returns>Returns true if the commands was passed off to 
    ''' another control (Textbox or ComboBox).</returns>
    ''' <remarks>Performs a Win32 API call to get a handle 
    ''' of the window with the focus. It then delegates to
    ''' routines which pass along the correct command.</remarks>
    Public Function GetFocusedControl(ByVal prop As Integer) As Boolean

        Dim hWnd As IntPtr

        ' Get a handle to the window with input focus 
        hWnd = Win32API.GetFocus()

        ' Get a Visual Basic .NET object corresponding to this handle
        Dim ctrl As System.Windows.Forms.Control = Win32API.GetFrameWorkControl(hWnd)

        ' This will only handle windows of type Textbox or ComboBox.
        If ctrl.GetType() Is GetType(System.Windows.Forms.TextBox) Then
            DoTextBoxCommand(DirectCast(ctrl, System.Windows.Forms.TextBox), prop)
            Return True
        ElseIf ctrl.GetType() Is GetType(System.Windows.Forms.ComboBox) Then
            ' Only an editable DropDown combo has a text portion. DropDownList combos fall through
            ' and return False.
            If DirectCast(ctrl, System.Windows.Forms.ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                DoComboBoxCommand(hWnd, DirectCast(ctrl, System.Windows.Forms.ComboBox), prop)
                Return True
            End If
            'handle other control types here
        End If
    End Function


    ''' <summary>
    ''' Perform textbox commands based on the <paramref name="prop"/>
    ''' </summary>
    ''' <param name="tb">TextBox to be called.</param>
    ''' <param name="prop">One of the <see cref="Win32API"/> commands as integer.</param>
    ''' <returns>False</returns>
    ''' <remarks>Undo and Clear all use the same call.</remarks>
    Public Function DoTextBoxCommand(ByVal tb As System.Windows.Forms.TextBox, ByVal prop As Integer) As Boolean
        Select Case prop
            Case 0
                tb.Undo()
            Case 2
                tb.Cut()
            Case 1
                tb.Copy()
            Case 3
                tb.Paste()
            Case 4
                ' Only this code returns a value. The other commands return False.
                Return tb.CanUndo()
            Case 5
                ' Clear removes only the selected text.
                tb.SelectedText = ""
            Case 6
                tb.SelectAll()
        End Select
    End Function

    ''' <summary>
    ''' Perform a command for a Combobox.
    ''' </summary>
    ''' <param name="hEdit">Handle of the combobox.</param>
    ''' <param name="cb">Combobox object.</param>
    ''' <param name="prop">One of the <see cref="Win32API"/> commands.</param>
    ''' <returns>False</returns>
    ''' <remarks>Undo and Clear use the same command.</remarks>
    Public Function DoComboBoxCommand(ByVal hEdit As IntPtr, ByVal cb As System.Windows.Forms.ComboBox, ByVal prop As Integer) As Boolean
        Select Case prop
            Case 0
                Win32API.Undo(hEdit)
            Case 2
                Win32API.Cut(hEdit)
            Case 1
                Win32API.Copy(hEdit)
            Case 3
                Win32API.Paste(hEdit)
            Case 4
                Return Win32API.CanUndo(hEdit)
            Case 5
                cb.SelectedText = ""
            Case 6
                cb.SelectAll()
        End Select
    End Function
#End Region

#Region " ViewBase Methods "
    ''' <summary>
    ''' Create an array of all the available views
    ''' </summary>
    Friend Function GetViews() As ViewBase()
        ' The order of this array must match the ViewTypes enum values, because CurrentView
        ' indexes it with CInt(ViewIndex) and frmMain_Load pairs each view with NavBar options by
        ' position. For example, ViewTypes.Role must equal 2 to select RoleView1.
        Dim views() As ViewBase = {EmployeeView1, TrainingView1, RoleView1, TrainingEventView1, StatusView1}

        Return views
    End Function

    ''' <summary>
    ''' Display a view
    ''' </summary>
    ''' <param name="view">The ViewType to show (shows first 
    ''' layout in the enum list (order matters there)</param>
    ''' <returns>False</returns>
    Friend Function SetView(ByVal view As ViewTypes) As Boolean
        NavBar1.SetView(view)
    End Function

    ''' <summary>
    ''' Set the application status string
    ''' </summary>
    ''' <param name="message">The message to display on the application
    ''' status. This may be null to reset to "Ready"</param>
    ''' <remarks>
    ''' Using this routine to modify the status string gives access to 
    ''' other components that would like to display status
    ''' </remarks>
    Friend Sub SetStatus(ByVal message As String)
        ' Nothing or empty resets the text to "Ready" with the default cursor. Any other message
        ' shows the wait cursor.
        If String.IsNullOrEmpty(message) Then
            message = "Ready"
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.WaitCursor
        End If
        StatusLabel.Text = message
        ' DoEvents repaints the label and cursor while long synchronous work runs on the UI
        ' thread.
        Application.DoEvents()
    End Sub


    Private Sub NavBar1_NavGroupChanging(ByVal sender As Object, ByVal e As System.EventArgs) Handles NavBar1.NavGroupChanging
        If Not IsNothing(CurrentView) Then
            ' Pending edits are saved before the current view is left.
            CurrentView.SavePendingChanges()
        End If
    End Sub


    Private Sub NavBar1_NavGroupChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NavBar1.NavGroupChanged
        CurrentView.BringToFront()
        CurrentView.ViewOptions.RefreshOptionsData()
        CurrentView.LoadCurrentInfoPanel()

        ' Now set the Edit Menu Add/Delete commands to match.
        Dim isEmployee As Boolean = (CurrentView() Is EmployeeView1)
        mnuAddEmployee.Available = isEmployee
        mnuDeleteEmployee.Available = isEmployee

        Dim isTraining As Boolean = (CurrentView() Is TrainingView1)
        mnuAddTraining.Available = isTraining
        mnuDeleteTraining.Available = isTraining

        Dim isRole As Boolean = (CurrentView() Is RoleView1)
        mnuAddRole.Available = isRole
        mnuDeleteRole.Available = isRole

        Dim isTrainingEvent As Boolean = (CurrentView() Is TrainingEventView1)
        mnuAddTrainingEvent.Available = isTrainingEvent
        mnuDeleteTrainingEvent.Available = isTrainingEvent

        ' The status view has no Add or Delete items, and it also hides Edit, the detail previews
        ' and Customize.
        Dim isTrainingStatus As Boolean = (CurrentView() Is StatusView1)

        ' Grey out un-needed menu items.
        mnuEdit.Available = Not isTrainingStatus
        mnuPreviewDetails.Available = Not isTrainingStatus
        mnuPreviewDetailsAll.Available = Not isTrainingStatus
        mnuCustomize.Available = Not isTrainingStatus


        CurrentView.RefreshData()
    End Sub

    Friend ReadOnly Property ViewIndex() As ViewTypes
        Get
            Return NavBar1.SelectedNavGroup
        End Get
    End Property

    Friend Function CurrentView() As ViewBase
        ' ViewIndex comes from the NavBar selection and is used directly as an array index, so the
        ' NavBar group numbering must follow the GetViews order.
        Return GetViews()(CInt(ViewIndex))
    End Function

#End Region

End Class
