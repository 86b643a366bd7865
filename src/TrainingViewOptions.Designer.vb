<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrainingViewOptions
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.optionAll = New System.Windows.Forms.RadioButton
        Me.optionRequiredByRoles = New System.Windows.Forms.RadioButton
        Me.optionNotInAnyRole = New System.Windows.Forms.RadioButton
        Me.optionExpiredCertifications = New System.Windows.Forms.RadioButton
        Me.optionExpiringCertifications = New System.Windows.Forms.RadioButton
        Me.panelExpiring = New System.Windows.Forms.Panel
        Me.optionForRole = New System.Windows.Forms.RadioButton
        Me.comboRoles = New System.Windows.Forms.ComboBox
        Me.optionCustom = New System.Windows.Forms.RadioButton
        Me.comboQueries = New System.Windows.Forms.ComboBox
        Me.QueryMaintenanceControl1 = New Training_Manager_3.QueryMaintenanceControl
        Me.lblDays = New System.Windows.Forms.Label
        Me.numExpiringDays = New System.Windows.Forms.NumericUpDown
        Me.lblIn = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelExpiring.SuspendLayout()
        CType(Me.numExpiringDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.optionAll, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.optionRequiredByRoles, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.optionNotInAnyRole, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.optionExpiredCertifications, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.optionExpiringCertifications, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.panelExpiring, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.optionForRole, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.comboRoles, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.optionCustom, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.comboQueries, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.QueryMaintenanceControl1, 0, 11)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 13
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
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(270, 354)
        Me.TableLayoutPanel1.TabIndex = 18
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
        Me.optionAll.Size = New System.Drawing.Size(180, 17)
        Me.optionAll.TabIndex = 0
        Me.optionAll.TabStop = True
        Me.optionAll.Text = "All training"
        Me.optionAll.UseVisualStyleBackColor = True
        '
        'optionRequiredByRoles
        '
        Me.optionRequiredByRoles.AutoSize = True
        Me.optionRequiredByRoles.Location = New System.Drawing.Point(3, 43)
        Me.optionRequiredByRoles.Name = "optionRequiredByRoles"
        Me.optionRequiredByRoles.Size = New System.Drawing.Size(180, 17)
        Me.optionRequiredByRoles.TabIndex = 1
        Me.optionRequiredByRoles.Text = "Training required by roles"
        Me.optionRequiredByRoles.UseVisualStyleBackColor = True
        '
        'optionNotInAnyRole
        '
        Me.optionNotInAnyRole.AutoSize = True
        Me.optionNotInAnyRole.Location = New System.Drawing.Point(3, 66)
        Me.optionNotInAnyRole.Name = "optionNotInAnyRole"
        Me.optionNotInAnyRole.Size = New System.Drawing.Size(180, 17)
        Me.optionNotInAnyRole.TabIndex = 2
        Me.optionNotInAnyRole.Text = "Training not required by any role"
        Me.optionNotInAnyRole.UseVisualStyleBackColor = True
        '
        'optionExpiredCertifications
        '
        Me.optionExpiredCertifications.AutoSize = True
        Me.optionExpiredCertifications.Location = New System.Drawing.Point(3, 89)
        Me.optionExpiredCertifications.Name = "optionExpiredCertifications"
        Me.optionExpiredCertifications.Size = New System.Drawing.Size(180, 17)
        Me.optionExpiredCertifications.TabIndex = 3
        Me.optionExpiredCertifications.Text = "Training with expired certifications"
        Me.optionExpiredCertifications.UseVisualStyleBackColor = True
        '
        'optionExpiringCertifications
        '
        Me.optionExpiringCertifications.AutoSize = True
        Me.optionExpiringCertifications.Location = New System.Drawing.Point(3, 112)
        Me.optionExpiringCertifications.Name = "optionExpiringCertifications"
        Me.optionExpiringCertifications.Size = New System.Drawing.Size(180, 17)
        Me.optionExpiringCertifications.TabIndex = 4
        Me.optionExpiringCertifications.Text = "Training with certifications expiring"
        Me.optionExpiringCertifications.UseVisualStyleBackColor = True
        '
        'panelExpiring
        '
        Me.panelExpiring.Controls.Add(Me.lblDays)
        Me.panelExpiring.Controls.Add(Me.numExpiringDays)
        Me.panelExpiring.Controls.Add(Me.lblIn)
        Me.panelExpiring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelExpiring.Location = New System.Drawing.Point(30, 135)
        Me.panelExpiring.Margin = New System.Windows.Forms.Padding(30, 3, 3, 3)
        Me.panelExpiring.Name = "panelExpiring"
        Me.panelExpiring.Size = New System.Drawing.Size(237, 26)
        Me.panelExpiring.TabIndex = 16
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
        'numExpiringDays
        '
        Me.numExpiringDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.numExpiringDays.Location = New System.Drawing.Point(24, 0)
        Me.numExpiringDays.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numExpiringDays.Name = "numExpiringDays"
        Me.numExpiringDays.Size = New System.Drawing.Size(51, 20)
        Me.numExpiringDays.TabIndex = 6
        Me.numExpiringDays.Value = New Decimal(New Integer() {30, 0, 0, 0})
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
        'optionForRole
        '
        Me.optionForRole.AutoSize = True
        Me.optionForRole.Location = New System.Drawing.Point(3, 167)
        Me.optionForRole.Name = "optionForRole"
        Me.optionForRole.Size = New System.Drawing.Size(180, 17)
        Me.optionForRole.TabIndex = 5
        Me.optionForRole.Text = "Training for role"
        Me.optionForRole.UseVisualStyleBackColor = True
        '
        'comboRoles
        '
        Me.comboRoles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboRoles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboRoles.FormattingEnabled = True
        Me.comboRoles.Location = New System.Drawing.Point(30, 187)
        Me.comboRoles.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.comboRoles.Name = "comboRoles"
        Me.comboRoles.Size = New System.Drawing.Size(240, 21)
        Me.comboRoles.TabIndex = 7
        '
        'optionCustom
        '
        Me.optionCustom.AutoSize = True
        Me.optionCustom.Location = New System.Drawing.Point(3, 211)
        Me.optionCustom.Name = "optionCustom"
        Me.optionCustom.Size = New System.Drawing.Size(180, 17)
        Me.optionCustom.TabIndex = 8
        Me.optionCustom.Text = "Custom list"
        Me.optionCustom.UseVisualStyleBackColor = True
        '
        'comboQueries
        '
        Me.comboQueries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboQueries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboQueries.FormattingEnabled = True
        Me.comboQueries.Location = New System.Drawing.Point(30, 231)
        Me.comboQueries.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.comboQueries.Name = "comboQueries"
        Me.comboQueries.Size = New System.Drawing.Size(240, 21)
        Me.comboQueries.TabIndex = 9
        '
        'QueryMaintenanceControl1
        '
        Me.QueryMaintenanceControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.QueryMaintenanceControl1.Location = New System.Drawing.Point(3, 255)
        Me.QueryMaintenanceControl1.Name = "QueryMaintenanceControl1"
        Me.QueryMaintenanceControl1.Size = New System.Drawing.Size(264, 20)
        Me.QueryMaintenanceControl1.TabIndex = 21
        '
        'TrainingViewOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "TrainingViewOptions"
        Me.Size = New System.Drawing.Size(270, 354)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.panelExpiring.ResumeLayout(False)
        CType(Me.numExpiringDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optionAll As System.Windows.Forms.RadioButton
    Friend WithEvents optionRequiredByRoles As System.Windows.Forms.RadioButton
    Friend WithEvents optionNotInAnyRole As System.Windows.Forms.RadioButton
    Friend WithEvents optionExpiredCertifications As System.Windows.Forms.RadioButton
    Friend WithEvents optionExpiringCertifications As System.Windows.Forms.RadioButton
    Friend WithEvents panelExpiring As System.Windows.Forms.Panel
    Friend WithEvents optionForRole As System.Windows.Forms.RadioButton
    Friend WithEvents comboRoles As System.Windows.Forms.ComboBox
    Friend WithEvents optionCustom As System.Windows.Forms.RadioButton
    Friend WithEvents comboQueries As System.Windows.Forms.ComboBox
    Friend WithEvents QueryMaintenanceControl1 As Training_Manager_3.QueryMaintenanceControl
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents numExpiringDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblIn As System.Windows.Forms.Label

End Class
