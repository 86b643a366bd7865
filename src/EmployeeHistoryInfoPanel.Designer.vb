<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeHistoryInfoPanel
    Inherits ListInfoPanelBase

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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.bsEmployeeHistory = New System.Windows.Forms.BindingSource(Me.components)
        Me.gridViewTrainingHistory = New System.Windows.Forms.DataGridView
        Me.ToolStrip1 = New Training_Manager_3.PlainToolStrip
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.btnRefresh = New System.Windows.Forms.ToolStripButton
        Me.InfoPanelHeadingControl1 = New Training_Manager_3.InfoPanelHeadingControl
        CType(Me.bsEmployeeHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewTrainingHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bsEmployeeHistory
        '
        Me.bsEmployeeHistory.DataMember = "Table"
        '
        'gridViewTrainingHistory
        '
        Me.gridViewTrainingHistory.AllowUserToAddRows = False
        Me.gridViewTrainingHistory.AllowUserToDeleteRows = False
        Me.gridViewTrainingHistory.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gridViewTrainingHistory.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.gridViewTrainingHistory.AutoGenerateColumns = False
        Me.gridViewTrainingHistory.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridViewTrainingHistory.BackgroundColor = System.Drawing.Color.White
        Me.gridViewTrainingHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridViewTrainingHistory.DataSource = Me.bsEmployeeHistory
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridViewTrainingHistory.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridViewTrainingHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridViewTrainingHistory.Location = New System.Drawing.Point(3, 60)
        Me.gridViewTrainingHistory.MultiSelect = False
        Me.gridViewTrainingHistory.Name = "gridViewTrainingHistory"
        Me.gridViewTrainingHistory.ReadOnly = True
        Me.gridViewTrainingHistory.RowHeadersVisible = False
        Me.gridViewTrainingHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridViewTrainingHistory.Size = New System.Drawing.Size(598, 306)
        Me.gridViewTrainingHistory.TabIndex = 8
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDelete, Me.btnRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 35)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(598, 25)
        Me.ToolStrip1.TabIndex = 11
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnDelete
        '
        Me.btnDelete.Image = Global.Training_Manager_3.My.Resources.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(185, 22)
        Me.btnDelete.Text = "Delete Training History record"
        '
        'btnRefresh
        '
        Me.btnRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefresh.Image = Global.Training_Manager_3.My.Resources.Resources.Refresh
        Me.btnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.btnRefresh.Text = "Refresh"
        '
        'InfoPanelHeadingControl1
        '
        Me.InfoPanelHeadingControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoPanelHeadingControl1.HeadingText = "Training History for Joe Blow"
        Me.InfoPanelHeadingControl1.Location = New System.Drawing.Point(3, 3)
        Me.InfoPanelHeadingControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoPanelHeadingControl1.Name = "InfoPanelHeadingControl1"
        Me.InfoPanelHeadingControl1.Size = New System.Drawing.Size(598, 32)
        Me.InfoPanelHeadingControl1.TabIndex = 45
        '
        'EmployeeHistoryInfoPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.gridViewTrainingHistory)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.InfoPanelHeadingControl1)
        Me.Name = "EmployeeHistoryInfoPanel"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Size = New System.Drawing.Size(604, 369)
        CType(Me.bsEmployeeHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewTrainingHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bsEmployeeHistory As System.Windows.Forms.BindingSource
    Friend WithEvents gridViewTrainingHistory As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As Training_Manager_3.PlainToolStrip
    Friend WithEvents InfoPanelHeadingControl1 As Training_Manager_3.InfoPanelHeadingControl
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefresh As System.Windows.Forms.ToolStripButton

End Class
