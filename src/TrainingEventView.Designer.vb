<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrainingEventView
    Inherits Training_Manager_3.ViewBase
 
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TrainingEventView))
        Me.gridViewRoles = New System.Windows.Forms.DataGridView()
        Me.panelDetails = New Training_Manager_3.InfoPanelContainer()
        Me.AttachmentsInfoPanel1 = New Training_Manager_3.AttachmentsInfoPanel()
        Me.TrainingEventEmployeeInfoPanel1 = New Training_Manager_3.TrainingEventEmployeeInfoPanel()
        Me.TrainingEventDetailsInfoPanel1 = New Training_Manager_3.TrainingEventDetailsInfoPanel()
        Me.InfoPanelSelector1 = New Training_Manager_3.InfoPanelSelector()
        Me.navBtnDetails = New System.Windows.Forms.ToolStripButton()
        Me.navBtnEmployees = New System.Windows.Forms.ToolStripButton()
        Me.navBtnAttachments = New System.Windows.Forms.ToolStripButton()
        Me.PlainToolStrip1 = New Training_Manager_3.PlainToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.btnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnPreviewList = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPreviewDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPreviewDetailsAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeaderToolStrip1 = New Training_Manager_3.HeaderToolStrip()
        Me.btnHelp = New System.Windows.Forms.ToolStripButton()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        CType(Me.gridViewRoles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelDetails.SuspendLayout()
        Me.InfoPanelSelector1.SuspendLayout()
        Me.PlainToolStrip1.SuspendLayout()
        Me.HeaderToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gridViewRoles
        '
        Me.gridViewRoles.AllowUserToAddRows = False
        Me.gridViewRoles.AllowUserToDeleteRows = False
        Me.gridViewRoles.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewRoles.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.gridViewRoles.BackgroundColor = System.Drawing.Color.White
        Me.gridViewRoles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gridViewRoles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridViewRoles.DefaultCellStyle = DataGridViewCellStyle8
        Me.gridViewRoles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridViewRoles.Location = New System.Drawing.Point(0, 58)
        Me.gridViewRoles.MultiSelect = False
        Me.gridViewRoles.Name = "gridViewRoles"
        Me.gridViewRoles.ReadOnly = True
        Me.gridViewRoles.RowHeadersVisible = False
        Me.gridViewRoles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridViewRoles.Size = New System.Drawing.Size(777, 307)
        Me.gridViewRoles.TabIndex = 55
        '
        'panelDetails
        '
        Me.panelDetails.Controls.Add(Me.AttachmentsInfoPanel1)
        Me.panelDetails.Controls.Add(Me.TrainingEventEmployeeInfoPanel1)
        Me.panelDetails.Controls.Add(Me.TrainingEventDetailsInfoPanel1)
        Me.panelDetails.Controls.Add(Me.InfoPanelSelector1)
        Me.panelDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelDetails.Location = New System.Drawing.Point(0, 370)
        Me.panelDetails.Name = "panelDetails"
        Me.panelDetails.Size = New System.Drawing.Size(777, 250)
        Me.panelDetails.TabIndex = 54
        '
        'AttachmentsInfoPanel1
        '
        Me.AttachmentsInfoPanel1.Category = ViewDataBase.ViewTypes.Employee
        Me.AttachmentsInfoPanel1.Location = New System.Drawing.Point(3, 184)
        Me.AttachmentsInfoPanel1.Name = "AttachmentsInfoPanel1"
        Me.AttachmentsInfoPanel1.Padding = New System.Windows.Forms.Padding(3)
        Me.AttachmentsInfoPanel1.ParentDisplayFieldName = Nothing
        Me.AttachmentsInfoPanel1.ParentKeyFieldName = Nothing
        Me.AttachmentsInfoPanel1.Size = New System.Drawing.Size(369, 63)
        Me.AttachmentsInfoPanel1.TabIndex = 50
        '
        'TrainingEventEmployeeInfoPanel1
        '
        Me.TrainingEventEmployeeInfoPanel1.Category = ViewDataBase.ViewTypes.Employee
        Me.TrainingEventEmployeeInfoPanel1.Location = New System.Drawing.Point(3, 96)
        Me.TrainingEventEmployeeInfoPanel1.Name = "TrainingEventEmployeeInfoPanel1"
        Me.TrainingEventEmployeeInfoPanel1.Padding = New System.Windows.Forms.Padding(3)
        Me.TrainingEventEmployeeInfoPanel1.ParentDisplayFieldName = Nothing
        Me.TrainingEventEmployeeInfoPanel1.ParentKeyFieldName = Nothing
        Me.TrainingEventEmployeeInfoPanel1.Size = New System.Drawing.Size(409, 59)
        Me.TrainingEventEmployeeInfoPanel1.TabIndex = 49
        '
        'TrainingEventDetailsInfoPanel1
        '
        Me.TrainingEventDetailsInfoPanel1.Category = ViewDataBase.ViewTypes.Employee
        Me.TrainingEventDetailsInfoPanel1.Location = New System.Drawing.Point(3, 28)
        Me.TrainingEventDetailsInfoPanel1.Name = "TrainingEventDetailsInfoPanel1"
        Me.TrainingEventDetailsInfoPanel1.Padding = New System.Windows.Forms.Padding(3)
        Me.TrainingEventDetailsInfoPanel1.ParentDisplayFieldName = Nothing
        Me.TrainingEventDetailsInfoPanel1.ParentKeyFieldName = Nothing
        Me.TrainingEventDetailsInfoPanel1.Size = New System.Drawing.Size(476, 62)
        Me.TrainingEventDetailsInfoPanel1.TabIndex = 48
        '
        'InfoPanelSelector1
        '
        Me.InfoPanelSelector1.BackColor = System.Drawing.Color.FromArgb(CType(CType(159, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.InfoPanelSelector1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.InfoPanelSelector1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.navBtnDetails, Me.navBtnEmployees, Me.navBtnAttachments})
        Me.InfoPanelSelector1.Location = New System.Drawing.Point(0, 0)
        Me.InfoPanelSelector1.Name = "InfoPanelSelector1"
        Me.InfoPanelSelector1.Padding = New System.Windows.Forms.Padding(2, 0, 1, 0)
        Me.InfoPanelSelector1.Size = New System.Drawing.Size(777, 25)
        Me.InfoPanelSelector1.TabIndex = 47
        Me.InfoPanelSelector1.Text = "InfoPanelSelector1"
        '
        'navBtnDetails
        '
        Me.navBtnDetails.Image = My.Resources.Resources.Details
        Me.navBtnDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.navBtnDetails.Name = "navBtnDetails"
        Me.navBtnDetails.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.navBtnDetails.Size = New System.Drawing.Size(82, 22)
        Me.navBtnDetails.Text = "Details"
        '
        'navBtnEmployees
        '
        Me.navBtnEmployees.Image = My.Resources.Resources.Employees
        Me.navBtnEmployees.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.navBtnEmployees.Name = "navBtnEmployees"
        Me.navBtnEmployees.Size = New System.Drawing.Size(84, 22)
        Me.navBtnEmployees.Text = "Employees"
        '
        'navBtnAttachments
        '
        Me.navBtnAttachments.Checked = True
        Me.navBtnAttachments.CheckState = System.Windows.Forms.CheckState.Checked
        Me.navBtnAttachments.Image = My.Resources.Resources.Attachment
        Me.navBtnAttachments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.navBtnAttachments.Name = "navBtnAttachments"
        Me.navBtnAttachments.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.navBtnAttachments.Size = New System.Drawing.Size(115, 22)
        Me.navBtnAttachments.Text = "Attachments"
        '
        'PlainToolStrip1
        '
        Me.PlainToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.PlainToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnDelete, Me.btnRefresh, Me.PrintToolStripButton})
        Me.PlainToolStrip1.Location = New System.Drawing.Point(0, 25)
        Me.PlainToolStrip1.Name = "PlainToolStrip1"
        Me.PlainToolStrip1.Padding = New System.Windows.Forms.Padding(5, 5, 1, 5)
        Me.PlainToolStrip1.Size = New System.Drawing.Size(777, 33)
        Me.PlainToolStrip1.TabIndex = 56
        Me.PlainToolStrip1.Text = "PlainToolStrip1"
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.Add
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(140, 20)
        Me.btnNew.Text = "Create Training Event"
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.Delete
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RightToLeftAutoMirrorImage = True
        Me.btnDelete.Size = New System.Drawing.Size(139, 20)
        Me.btnDelete.Text = "Delete Training Event"
        '
        'btnRefresh
        '
        Me.btnRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefresh.Image = My.Resources.Resources.Refresh
        Me.btnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(23, 20)
        Me.btnRefresh.Text = "Refresh/Reset Layout"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPreviewList, Me.btnPreviewDetails, Me.btnPreviewDetailsAll})
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(61, 20)
        Me.PrintToolStripButton.Text = "Print"
        '
        'btnPreviewList
        '
        Me.btnPreviewList.Name = "btnPreviewList"
        Me.btnPreviewList.Size = New System.Drawing.Size(248, 22)
        Me.btnPreviewList.Text = "Preview List"
        '
        'btnPreviewDetails
        '
        Me.btnPreviewDetails.Name = "btnPreviewDetails"
        Me.btnPreviewDetails.Size = New System.Drawing.Size(248, 22)
        Me.btnPreviewDetails.Text = "Preview details for current record"
        '
        'btnPreviewDetailsAll
        '
        Me.btnPreviewDetailsAll.Name = "btnPreviewDetailsAll"
        Me.btnPreviewDetailsAll.Size = New System.Drawing.Size(248, 22)
        Me.btnPreviewDetailsAll.Text = "Preview details for each record"
        '
        'HeaderToolStrip1
        '
        Me.HeaderToolStrip1.BackgroundImage = CType(resources.GetObject("HeaderToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.HeaderToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.HeaderToolStrip1.HeadingText = "Training Events"
        Me.HeaderToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnHelp})
        Me.HeaderToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderToolStrip1.Name = "HeaderToolStrip1"
        Me.HeaderToolStrip1.Size = New System.Drawing.Size(777, 25)
        Me.HeaderToolStrip1.TabIndex = 57
        Me.HeaderToolStrip1.Text = "HeaderToolStrip1"
        '
        'btnHelp
        '
        Me.btnHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnHelp.Image = My.Resources.Resources.Help
        Me.btnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(23, 22)
        Me.btnHelp.Text = "He&lp"
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Gray
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 365)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(777, 5)
        Me.Splitter1.TabIndex = 58
        Me.Splitter1.TabStop = False
        '
        'TrainingEventView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.gridViewRoles)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.panelDetails)
        Me.Controls.Add(Me.PlainToolStrip1)
        Me.Controls.Add(Me.HeaderToolStrip1)
        Me.Name = "TrainingEventView"
        Me.Size = New System.Drawing.Size(777, 620)
        Me.ViewDisplayFieldName = "TrainingEventName"
        Me.ViewIndex = Training_Manager_3.ViewDataBase.ViewTypes.TrainingEvent
        Me.ViewKeyFieldName = "TrainingEventID"
        CType(Me.gridViewRoles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelDetails.ResumeLayout(False)
        Me.panelDetails.PerformLayout()
        Me.InfoPanelSelector1.ResumeLayout(False)
        Me.InfoPanelSelector1.PerformLayout()
        Me.PlainToolStrip1.ResumeLayout(False)
        Me.PlainToolStrip1.PerformLayout()
        Me.HeaderToolStrip1.ResumeLayout(False)
        Me.HeaderToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gridViewRoles As System.Windows.Forms.DataGridView
    Friend WithEvents panelDetails As Training_Manager_3.InfoPanelContainer
    Friend WithEvents InfoPanelSelector1 As Training_Manager_3.InfoPanelSelector
    Friend WithEvents PlainToolStrip1 As Training_Manager_3.PlainToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents HeaderToolStrip1 As Training_Manager_3.HeaderToolStrip
    Friend WithEvents btnHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents navBtnDetails As System.Windows.Forms.ToolStripButton
    Friend WithEvents navBtnEmployees As System.Windows.Forms.ToolStripButton
    Friend WithEvents navBtnAttachments As System.Windows.Forms.ToolStripButton
    Friend WithEvents AttachmentsInfoPanel1 As Training_Manager_3.AttachmentsInfoPanel
    Friend WithEvents TrainingEventEmployeeInfoPanel1 As Training_Manager_3.TrainingEventEmployeeInfoPanel
    Friend WithEvents TrainingEventDetailsInfoPanel1 As Training_Manager_3.TrainingEventDetailsInfoPanel
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents btnPreviewList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPreviewDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPreviewDetailsAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter

End Class
