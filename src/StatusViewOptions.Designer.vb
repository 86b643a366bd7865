<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatusViewOptions
    Inherits Training_Manager_3.ViewOptionsBase

    'UserControl overrides dispose to clean up the component list.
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.optionCustom = New System.Windows.Forms.RadioButton()
        Me.optionExpiredCertifications = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.optionAll = New System.Windows.Forms.RadioButton()
        Me.optionExpiringCertifications = New System.Windows.Forms.RadioButton()
        Me.panelTrainingExpiring = New System.Windows.Forms.Panel()
        Me.lblDays = New System.Windows.Forms.Label()
        Me.numExpiringCertificationDays = New System.Windows.Forms.NumericUpDown()
        Me.lblIn = New System.Windows.Forms.Label()
        Me.comboQueries = New System.Windows.Forms.ComboBox()
        Me.QueryMaintenanceControl1 = New Training_Manager_3.QueryMaintenanceControl()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelTrainingExpiring.SuspendLayout()
        CType(Me.numExpiringCertificationDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.optionCustom, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.optionExpiredCertifications, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.optionAll, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.optionExpiringCertifications, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.panelTrainingExpiring, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.comboQueries, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.QueryMaintenanceControl1, 0, 7)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(431, 440)
        Me.TableLayoutPanel1.TabIndex = 21
        '
        'optionCustom
        '
        Me.optionCustom.AutoEllipsis = True
        Me.optionCustom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optionCustom.Location = New System.Drawing.Point(3, 121)
        Me.optionCustom.Name = "optionCustom"
        Me.optionCustom.Size = New System.Drawing.Size(425, 17)
        Me.optionCustom.TabIndex = 3
        Me.optionCustom.Text = "Custom list"
        Me.optionCustom.UseVisualStyleBackColor = True
        '
        'optionExpiredCertifications
        '
        Me.optionExpiredCertifications.AutoEllipsis = True
        Me.optionExpiredCertifications.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optionExpiredCertifications.Location = New System.Drawing.Point(3, 43)
        Me.optionExpiredCertifications.Name = "optionExpiredCertifications"
        Me.optionExpiredCertifications.Size = New System.Drawing.Size(425, 17)
        Me.optionExpiredCertifications.TabIndex = 1
        Me.optionExpiredCertifications.Text = "Expired training"
        Me.optionExpiredCertifications.UseVisualStyleBackColor = True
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
        Me.optionAll.AutoEllipsis = True
        Me.optionAll.Checked = True
        Me.optionAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optionAll.Location = New System.Drawing.Point(3, 20)
        Me.optionAll.Name = "optionAll"
        Me.optionAll.Size = New System.Drawing.Size(425, 17)
        Me.optionAll.TabIndex = 0
        Me.optionAll.TabStop = True
        Me.optionAll.Text = "All training"
        Me.optionAll.UseVisualStyleBackColor = True
        '
        'optionExpiringCertifications
        '
        Me.optionExpiringCertifications.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optionExpiringCertifications.Location = New System.Drawing.Point(3, 66)
        Me.optionExpiringCertifications.Name = "optionExpiringCertifications"
        Me.optionExpiringCertifications.Size = New System.Drawing.Size(425, 17)
        Me.optionExpiringCertifications.TabIndex = 2
        Me.optionExpiringCertifications.Text = "Training expiring:"
        Me.optionExpiringCertifications.UseVisualStyleBackColor = True
        '
        'panelTrainingExpiring
        '
        Me.panelTrainingExpiring.Controls.Add(Me.lblDays)
        Me.panelTrainingExpiring.Controls.Add(Me.numExpiringCertificationDays)
        Me.panelTrainingExpiring.Controls.Add(Me.lblIn)
        Me.panelTrainingExpiring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelTrainingExpiring.Location = New System.Drawing.Point(30, 89)
        Me.panelTrainingExpiring.Margin = New System.Windows.Forms.Padding(30, 3, 3, 3)
        Me.panelTrainingExpiring.Name = "panelTrainingExpiring"
        Me.panelTrainingExpiring.Size = New System.Drawing.Size(398, 26)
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
        'numExpiringCertificationDays
        '
        Me.numExpiringCertificationDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.numExpiringCertificationDays.Location = New System.Drawing.Point(24, 0)
        Me.numExpiringCertificationDays.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numExpiringCertificationDays.Name = "numExpiringCertificationDays"
        Me.numExpiringCertificationDays.Size = New System.Drawing.Size(51, 20)
        Me.numExpiringCertificationDays.TabIndex = 4
        Me.numExpiringCertificationDays.Value = New Decimal(New Integer() {30, 0, 0, 0})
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
        'comboQueries
        '
        Me.comboQueries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboQueries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboQueries.FormattingEnabled = True
        Me.comboQueries.Location = New System.Drawing.Point(30, 141)
        Me.comboQueries.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.comboQueries.Name = "comboQueries"
        Me.comboQueries.Size = New System.Drawing.Size(401, 21)
        Me.comboQueries.TabIndex = 5
        '
        'QueryMaintenanceControl1
        '
        Me.QueryMaintenanceControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.QueryMaintenanceControl1.Location = New System.Drawing.Point(3, 165)
        Me.QueryMaintenanceControl1.Name = "QueryMaintenanceControl1"
        Me.QueryMaintenanceControl1.Size = New System.Drawing.Size(425, 20)
        Me.QueryMaintenanceControl1.TabIndex = 21
        '
        'StatusViewOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "StatusViewOptions"
        Me.Size = New System.Drawing.Size(431, 440)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.panelTrainingExpiring.ResumeLayout(False)
        CType(Me.numExpiringCertificationDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optionCustom As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optionAll As System.Windows.Forms.RadioButton
    Friend WithEvents optionExpiringCertifications As System.Windows.Forms.RadioButton
    Friend WithEvents panelTrainingExpiring As System.Windows.Forms.Panel
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents numExpiringCertificationDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblIn As System.Windows.Forms.Label
    Friend WithEvents comboQueries As System.Windows.Forms.ComboBox
    Friend WithEvents optionExpiredCertifications As System.Windows.Forms.RadioButton
    Friend WithEvents QueryMaintenanceControl1 As QueryMaintenanceControl

End Class
