<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTrainingEventEmployees
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.PanelGroupBoxes = New System.Windows.Forms.Panel
        Me.groupBoxSelected = New System.Windows.Forms.GroupBox
        Me.ListBoxSelected = New System.Windows.Forms.ListBox
        Me.PanelAddRemoveButtons = New System.Windows.Forms.Panel
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnAddAll = New System.Windows.Forms.Button
        Me.btnRemoveAll = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.groupBoxAll = New System.Windows.Forms.GroupBox
        Me.DataGridViewEmployees = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DateTimeExpiration = New System.Windows.Forms.DateTimePicker
        Me.chkFilterByDays = New System.Windows.Forms.CheckBox
        Me.panelOkCancel = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.DialogBoxHeadingControl1 = New DialogBoxHeadingControl
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelGroupBoxes.SuspendLayout()
        Me.groupBoxSelected.SuspendLayout()
        Me.PanelAddRemoveButtons.SuspendLayout()
        Me.groupBoxAll.SuspendLayout()
        CType(Me.DataGridViewEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.panelOkCancel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelGroupBoxes, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.panelOkCancel, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.DialogBoxHeadingControl1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(532, 344)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'PanelGroupBoxes
        '
        Me.PanelGroupBoxes.Controls.Add(Me.groupBoxSelected)
        Me.PanelGroupBoxes.Controls.Add(Me.PanelAddRemoveButtons)
        Me.PanelGroupBoxes.Controls.Add(Me.groupBoxAll)
        Me.PanelGroupBoxes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGroupBoxes.Location = New System.Drawing.Point(3, 63)
        Me.PanelGroupBoxes.Name = "PanelGroupBoxes"
        Me.PanelGroupBoxes.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelGroupBoxes.Size = New System.Drawing.Size(526, 213)
        Me.PanelGroupBoxes.TabIndex = 10
        '
        'groupBoxSelected
        '
        Me.groupBoxSelected.Controls.Add(Me.ListBoxSelected)
        Me.groupBoxSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.groupBoxSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.groupBoxSelected.Location = New System.Drawing.Point(338, 10)
        Me.groupBoxSelected.Name = "groupBoxSelected"
        Me.groupBoxSelected.Size = New System.Drawing.Size(178, 193)
        Me.groupBoxSelected.TabIndex = 2
        Me.groupBoxSelected.TabStop = False
        Me.groupBoxSelected.Text = "Selected employees"
        '
        'ListBoxSelected
        '
        Me.ListBoxSelected.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxSelected.FormattingEnabled = True
        Me.ListBoxSelected.Location = New System.Drawing.Point(3, 16)
        Me.ListBoxSelected.Name = "ListBoxSelected"
        Me.ListBoxSelected.Size = New System.Drawing.Size(172, 169)
        Me.ListBoxSelected.Sorted = True
        Me.ListBoxSelected.TabIndex = 0
        '
        'PanelAddRemoveButtons
        '
        Me.PanelAddRemoveButtons.Controls.Add(Me.btnAdd)
        Me.PanelAddRemoveButtons.Controls.Add(Me.btnAddAll)
        Me.PanelAddRemoveButtons.Controls.Add(Me.btnRemoveAll)
        Me.PanelAddRemoveButtons.Controls.Add(Me.btnRemove)
        Me.PanelAddRemoveButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelAddRemoveButtons.Location = New System.Drawing.Point(295, 10)
        Me.PanelAddRemoveButtons.Name = "PanelAddRemoveButtons"
        Me.PanelAddRemoveButtons.Size = New System.Drawing.Size(43, 193)
        Me.PanelAddRemoveButtons.TabIndex = 7
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Location = New System.Drawing.Point(6, 26)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(34, 23)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = ">"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnAddAll
        '
        Me.btnAddAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAll.Location = New System.Drawing.Point(6, 55)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(34, 23)
        Me.btnAddAll.TabIndex = 5
        Me.btnAddAll.Text = ">>"
        Me.btnAddAll.UseVisualStyleBackColor = True
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAll.Location = New System.Drawing.Point(6, 138)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(34, 23)
        Me.btnRemoveAll.TabIndex = 6
        Me.btnRemoveAll.Text = "<<"
        Me.btnRemoveAll.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.Location = New System.Drawing.Point(6, 109)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(34, 23)
        Me.btnRemove.TabIndex = 4
        Me.btnRemove.Text = "<"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'groupBoxAll
        '
        Me.groupBoxAll.Controls.Add(Me.DataGridViewEmployees)
        Me.groupBoxAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.groupBoxAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.groupBoxAll.Location = New System.Drawing.Point(10, 10)
        Me.groupBoxAll.Margin = New System.Windows.Forms.Padding(22)
        Me.groupBoxAll.Name = "groupBoxAll"
        Me.groupBoxAll.Size = New System.Drawing.Size(285, 193)
        Me.groupBoxAll.TabIndex = 1
        Me.groupBoxAll.TabStop = False
        Me.groupBoxAll.Text = "Employees"
        '
        'DataGridViewEmployees
        '
        Me.DataGridViewEmployees.AllowUserToAddRows = False
        Me.DataGridViewEmployees.AllowUserToDeleteRows = False
        Me.DataGridViewEmployees.AllowUserToResizeRows = False
        Me.DataGridViewEmployees.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewEmployees.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewEmployees.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewEmployees.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridViewEmployees.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridViewEmployees.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridViewEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewEmployees.Location = New System.Drawing.Point(3, 16)
        Me.DataGridViewEmployees.Name = "DataGridViewEmployees"
        Me.DataGridViewEmployees.ReadOnly = True
        Me.DataGridViewEmployees.RowHeadersVisible = False
        Me.DataGridViewEmployees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewEmployees.Size = New System.Drawing.Size(279, 174)
        Me.DataGridViewEmployees.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DateTimeExpiration)
        Me.Panel1.Controls.Add(Me.chkFilterByDays)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 282)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 19)
        Me.Panel1.TabIndex = 13
        '
        'DateTimeExpiration
        '
        Me.DateTimeExpiration.Dock = System.Windows.Forms.DockStyle.Left
        Me.DateTimeExpiration.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeExpiration.Location = New System.Drawing.Point(269, 0)
        Me.DateTimeExpiration.Name = "DateTimeExpiration"
        Me.DateTimeExpiration.Size = New System.Drawing.Size(121, 20)
        Me.DateTimeExpiration.TabIndex = 13
        '
        'chkFilterByDays
        '
        Me.chkFilterByDays.AutoSize = True
        Me.chkFilterByDays.Checked = True
        Me.chkFilterByDays.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFilterByDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFilterByDays.Location = New System.Drawing.Point(0, 0)
        Me.chkFilterByDays.Name = "chkFilterByDays"
        Me.chkFilterByDays.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.chkFilterByDays.Size = New System.Drawing.Size(269, 19)
        Me.chkFilterByDays.TabIndex = 12
        Me.chkFilterByDays.Text = "Show only employees with training expiring before"
        Me.chkFilterByDays.UseVisualStyleBackColor = True
        '
        'panelOkCancel
        '
        Me.panelOkCancel.Controls.Add(Me.btnCancel)
        Me.panelOkCancel.Controls.Add(Me.btnOK)
        Me.panelOkCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelOkCancel.Location = New System.Drawing.Point(3, 307)
        Me.panelOkCancel.Name = "panelOkCancel"
        Me.panelOkCancel.Size = New System.Drawing.Size(526, 34)
        Me.panelOkCancel.TabIndex = 10
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(448, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(367, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'DialogBoxHeadingControl1
        '
        Me.DialogBoxHeadingControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DialogBoxHeadingControl1.HeadingText = "Add employees"
        Me.DialogBoxHeadingControl1.Location = New System.Drawing.Point(3, 3)
        Me.DialogBoxHeadingControl1.Name = "DialogBoxHeadingControl1"
        Me.DialogBoxHeadingControl1.Size = New System.Drawing.Size(526, 54)
        Me.DialogBoxHeadingControl1.SubHeadingText = "Select employees to add into this Training Event"
        Me.DialogBoxHeadingControl1.TabIndex = 0
        '
        'frmAddTrainingEventEmployees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        ' Before ClientSize: Mono keeps the Size, not the ClientSize, when the caption appears.
        Me.Text = " "
        Me.ClientSize = New System.Drawing.Size(532, 344)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmAddTrainingEventEmployees"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelGroupBoxes.ResumeLayout(False)
        Me.groupBoxSelected.ResumeLayout(False)
        Me.PanelAddRemoveButtons.ResumeLayout(False)
        Me.groupBoxAll.ResumeLayout(False)
        CType(Me.DataGridViewEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.panelOkCancel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panelOkCancel As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents PanelGroupBoxes As System.Windows.Forms.Panel
    Friend WithEvents PanelAddRemoveButtons As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnAddAll As System.Windows.Forms.Button
    Friend WithEvents btnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents groupBoxAll As System.Windows.Forms.GroupBox
    Friend WithEvents groupBoxSelected As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxSelected As System.Windows.Forms.ListBox
    Friend WithEvents DialogBoxHeadingControl1 As Training_Manager_3.DialogBoxHeadingControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkFilterByDays As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewEmployees As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimeExpiration As System.Windows.Forms.DateTimePicker
End Class
