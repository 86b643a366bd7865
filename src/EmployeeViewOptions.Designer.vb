<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeViewOptions
    Inherits Training_Manager_3.ViewOptionsBase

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.optionAll = New System.Windows.Forms.RadioButton
        Me.optionExpiredTraining = New System.Windows.Forms.RadioButton
        Me.optionCustom = New System.Windows.Forms.RadioButton
        Me.optionInRole = New System.Windows.Forms.RadioButton
        Me.panelTrainingExpiring = New System.Windows.Forms.Panel
        Me.lblDays = New System.Windows.Forms.Label
        Me.numExpiringTrainingDays = New System.Windows.Forms.NumericUpDown
        Me.lblIn = New System.Windows.Forms.Label
        Me.optionExpiringTraining = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.comboRoles = New System.Windows.Forms.ComboBox
        Me.comboQueries = New System.Windows.Forms.ComboBox
        Me.QueryMaintenanceControl1 = New Training_Manager_3.QueryMaintenanceControl
        Me.panelTrainingExpiring.SuspendLayout()
        CType(Me.numExpiringTrainingDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.Label1.Size = New System.Drawing.Size(84, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Filtered to show:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'optionAll
        '
        Me.optionAll.AutoSize = True
        Me.optionAll.Checked = True
        Me.optionAll.Location = New System.Drawing.Point(3, 20)
        Me.optionAll.Name = "optionAll"
        Me.optionAll.Size = New System.Drawing.Size(89, 17)
        Me.optionAll.TabIndex = 0
        Me.optionAll.TabStop = True
        Me.optionAll.Text = "All employees"
        Me.optionAll.UseVisualStyleBackColor = True
        '
        'optionExpiredTraining
        '
        Me.optionExpiredTraining.AutoSize = True
        Me.optionExpiredTraining.Location = New System.Drawing.Point(3, 87)
        Me.optionExpiredTraining.Name = "optionExpiredTraining"
        Me.optionExpiredTraining.Size = New System.Drawing.Size(172, 17)
        Me.optionExpiredTraining.TabIndex = 2
        Me.optionExpiredTraining.Text = "Employees with expired training"
        Me.optionExpiredTraining.UseVisualStyleBackColor = True
        '
        'optionCustom
        '
        Me.optionCustom.AutoSize = True
        Me.optionCustom.Location = New System.Drawing.Point(3, 165)
        Me.optionCustom.Name = "optionCustom"
        Me.optionCustom.Size = New System.Drawing.Size(75, 17)
        Me.optionCustom.TabIndex = 4
        Me.optionCustom.Text = "Custom list"
        Me.optionCustom.UseVisualStyleBackColor = True
        '
        'optionInRole
        '
        Me.optionInRole.AutoSize = True
        Me.optionInRole.Location = New System.Drawing.Point(3, 43)
        Me.optionInRole.Name = "optionInRole"
        Me.optionInRole.Size = New System.Drawing.Size(107, 17)
        Me.optionInRole.TabIndex = 1
        Me.optionInRole.Text = "Employees in role"
        Me.optionInRole.UseVisualStyleBackColor = True
        '
        'panelTrainingExpiring
        '
        Me.panelTrainingExpiring.Controls.Add(Me.lblDays)
        Me.panelTrainingExpiring.Controls.Add(Me.numExpiringTrainingDays)
        Me.panelTrainingExpiring.Controls.Add(Me.lblIn)
        Me.panelTrainingExpiring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelTrainingExpiring.Location = New System.Drawing.Point(30, 133)
        Me.panelTrainingExpiring.Margin = New System.Windows.Forms.Padding(30, 3, 3, 3)
        Me.panelTrainingExpiring.Name = "panelTrainingExpiring"
        Me.panelTrainingExpiring.Size = New System.Drawing.Size(237, 26)
        Me.panelTrainingExpiring.TabIndex = 16
        '
        'lblDays
        '
        Me.lblDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDays.Location = New System.Drawing.Point(75, 0)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(30, 26)
        Me.lblDays.TabIndex = 15
        Me.lblDays.Text = "days"
        '
        'numExpiringTrainingDays
        '
        Me.numExpiringTrainingDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.numExpiringTrainingDays.Location = New System.Drawing.Point(24, 0)
        Me.numExpiringTrainingDays.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numExpiringTrainingDays.Name = "numExpiringTrainingDays"
        Me.numExpiringTrainingDays.Size = New System.Drawing.Size(51, 20)
        Me.numExpiringTrainingDays.TabIndex = 6
        Me.numExpiringTrainingDays.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lblIn
        '
        Me.lblIn.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblIn.Location = New System.Drawing.Point(0, 0)
        Me.lblIn.Name = "lblIn"
        Me.lblIn.Size = New System.Drawing.Size(24, 26)
        Me.lblIn.TabIndex = 16
        Me.lblIn.Text = "in"
        '
        'optionExpiringTraining
        '
        Me.optionExpiringTraining.AutoSize = True
        Me.optionExpiringTraining.Location = New System.Drawing.Point(3, 110)
        Me.optionExpiringTraining.Name = "optionExpiringTraining"
        Me.optionExpiringTraining.Size = New System.Drawing.Size(174, 17)
        Me.optionExpiringTraining.TabIndex = 3
        Me.optionExpiringTraining.Text = "Employees with training expiring"
        Me.optionExpiringTraining.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.optionCustom, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.optionInRole, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.optionAll, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.optionExpiringTraining, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.panelTrainingExpiring, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.optionExpiredTraining, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.comboRoles, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.comboQueries, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.QueryMaintenanceControl1, 0, 9)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(270, 354)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'comboRoles
        '
        Me.comboRoles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboRoles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboRoles.FormattingEnabled = True
        Me.comboRoles.Location = New System.Drawing.Point(30, 63)
        Me.comboRoles.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.comboRoles.Name = "comboRoles"
        Me.comboRoles.Size = New System.Drawing.Size(240, 21)
        Me.comboRoles.TabIndex = 5
        '
        'comboQueries
        '
        Me.comboQueries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboQueries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboQueries.FormattingEnabled = True
        Me.comboQueries.Location = New System.Drawing.Point(30, 185)
        Me.comboQueries.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.comboQueries.Name = "comboQueries"
        Me.comboQueries.Size = New System.Drawing.Size(240, 21)
        Me.comboQueries.TabIndex = 7
        '
        'QueryMaintenanceControl1
        '
        Me.QueryMaintenanceControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.QueryMaintenanceControl1.Location = New System.Drawing.Point(3, 209)
        Me.QueryMaintenanceControl1.Name = "QueryMaintenanceControl1"
        Me.QueryMaintenanceControl1.Size = New System.Drawing.Size(264, 20)
        Me.QueryMaintenanceControl1.TabIndex = 21
        '
        'EmployeeViewOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "EmployeeViewOptions"
        Me.Size = New System.Drawing.Size(270, 354)
        Me.panelTrainingExpiring.ResumeLayout(False)
        CType(Me.numExpiringTrainingDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optionAll As System.Windows.Forms.RadioButton
    Friend WithEvents optionExpiredTraining As System.Windows.Forms.RadioButton
    Friend WithEvents optionCustom As System.Windows.Forms.RadioButton
    Friend WithEvents optionInRole As System.Windows.Forms.RadioButton
    Friend WithEvents panelTrainingExpiring As System.Windows.Forms.Panel
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents numExpiringTrainingDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents optionExpiringTraining As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblIn As System.Windows.Forms.Label
    Friend WithEvents comboRoles As System.Windows.Forms.ComboBox
    Friend WithEvents comboQueries As System.Windows.Forms.ComboBox
    Friend WithEvents QueryMaintenanceControl1 As Training_Manager_3.QueryMaintenanceControl

End Class
