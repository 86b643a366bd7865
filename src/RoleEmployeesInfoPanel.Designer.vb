<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoleEmployeesInfoPanel
    Inherits Training_Manager_3.ListInfoPanelBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.PlainToolStrip1 = New Training_Manager_3.PlainToolStrip()
        Me.btnAddEmployee = New System.Windows.Forms.ToolStripButton()
        Me.btnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.gridViewRoleEmployees = New System.Windows.Forms.DataGridView()
        Me.bsRoleEmployees = New System.Windows.Forms.BindingSource(Me.components)
        Me.InfoPanelHeadingControl1 = New Training_Manager_3.InfoPanelHeadingControl()
        Me.PlainToolStrip1.SuspendLayout()
        CType(Me.gridViewRoleEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bsRoleEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Delete Employee"
        '
        'PlainToolStrip1
        '
        Me.PlainToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.PlainToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddEmployee, Me.btnRefresh, Me.btnDelete})
        Me.PlainToolStrip1.Location = New System.Drawing.Point(3, 35)
        Me.PlainToolStrip1.Name = "PlainToolStrip1"
        Me.PlainToolStrip1.Size = New System.Drawing.Size(586, 25)
        Me.PlainToolStrip1.TabIndex = 14
        Me.PlainToolStrip1.Text = "PlainToolStrip1"
        '
        'btnAddEmployee
        '
        Me.btnAddEmployee.Image = My.Resources.Resources.Employees
        Me.btnAddEmployee.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddEmployee.Name = "btnAddEmployee"
        Me.btnAddEmployee.Size = New System.Drawing.Size(149, 22)
        Me.btnAddEmployee.Text = "Add Employees to Role"
        '
        'btnRefresh
        '
        Me.btnRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefresh.Image = My.Resources.Resources.Refresh
        Me.btnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.btnRefresh.Text = "Refresh"
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(180, 22)
        Me.btnDelete.Text = "Remove Employee from Role"
        '
        'gridViewRoleEmployees
        '
        Me.gridViewRoleEmployees.AllowUserToAddRows = False
        Me.gridViewRoleEmployees.AllowUserToDeleteRows = False
        Me.gridViewRoleEmployees.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewRoleEmployees.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.gridViewRoleEmployees.AutoGenerateColumns = False
        Me.gridViewRoleEmployees.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridViewRoleEmployees.BackgroundColor = System.Drawing.Color.White
        Me.gridViewRoleEmployees.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridViewRoleEmployees.DataSource = Me.bsRoleEmployees
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridViewRoleEmployees.DefaultCellStyle = DataGridViewCellStyle1
        Me.gridViewRoleEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridViewRoleEmployees.Location = New System.Drawing.Point(3, 60)
        Me.gridViewRoleEmployees.MultiSelect = False
        Me.gridViewRoleEmployees.Name = "gridViewRoleEmployees"
        Me.gridViewRoleEmployees.ReadOnly = True
        Me.gridViewRoleEmployees.RowHeadersVisible = False
        Me.gridViewRoleEmployees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridViewRoleEmployees.Size = New System.Drawing.Size(586, 264)
        Me.gridViewRoleEmployees.TabIndex = 16
        '
        'bsRoleEmployees
        '
        Me.bsRoleEmployees.DataMember = "Table"
        '
        'InfoPanelHeadingControl1
        '
        Me.InfoPanelHeadingControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoPanelHeadingControl1.HeadingText = "Employees in this role"
        Me.InfoPanelHeadingControl1.Location = New System.Drawing.Point(3, 3)
        Me.InfoPanelHeadingControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoPanelHeadingControl1.Name = "InfoPanelHeadingControl1"
        Me.InfoPanelHeadingControl1.Size = New System.Drawing.Size(586, 32)
        Me.InfoPanelHeadingControl1.TabIndex = 46
        '
        'RoleEmployeesInfoPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.gridViewRoleEmployees)
        Me.Controls.Add(Me.PlainToolStrip1)
        Me.Controls.Add(Me.InfoPanelHeadingControl1)
        Me.Name = "RoleEmployeesInfoPanel"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Size = New System.Drawing.Size(592, 327)
        Me.PlainToolStrip1.ResumeLayout(False)
        Me.PlainToolStrip1.PerformLayout()
        CType(Me.gridViewRoleEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bsRoleEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents PlainToolStrip1 As Training_Manager_3.PlainToolStrip
    Friend WithEvents gridViewRoleEmployees As System.Windows.Forms.DataGridView
    Friend WithEvents bsRoleEmployees As System.Windows.Forms.BindingSource
    Friend WithEvents InfoPanelHeadingControl1 As Training_Manager_3.InfoPanelHeadingControl
    Friend WithEvents btnAddEmployee As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton

End Class
