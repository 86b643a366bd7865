<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrainingEventViewOptions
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
        Me.optionForTraining = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.optionAll = New System.Windows.Forms.RadioButton()
        Me.optionUpcoming = New System.Windows.Forms.RadioButton()
        Me.panelTrainingExpiring = New System.Windows.Forms.Panel()
        Me.lblDays = New System.Windows.Forms.Label()
        Me.numUpcomingDays = New System.Windows.Forms.NumericUpDown()
        Me.lblIn = New System.Windows.Forms.Label()
        Me.optionFuture = New System.Windows.Forms.RadioButton()
        Me.comboTraining = New System.Windows.Forms.ComboBox()
        Me.comboQueries = New System.Windows.Forms.ComboBox()
        Me.QueryMaintenanceControl1 = New Training_Manager_3.QueryMaintenanceControl()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelTrainingExpiring.SuspendLayout()
        CType(Me.numUpcomingDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.optionCustom, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.optionForTraining, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.optionAll, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.optionUpcoming, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.panelTrainingExpiring, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.optionFuture, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.comboTraining, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.comboQueries, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.QueryMaintenanceControl1, 0, 9)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(482, 461)
        Me.TableLayoutPanel1.TabIndex = 20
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
        'optionForTraining
        '
        Me.optionForTraining.AutoSize = True
        Me.optionForTraining.Location = New System.Drawing.Point(3, 43)
        Me.optionForTraining.Name = "optionForTraining"
        Me.optionForTraining.Size = New System.Drawing.Size(110, 17)
        Me.optionForTraining.TabIndex = 1
        Me.optionForTraining.Text = "Events for training"
        Me.optionForTraining.UseVisualStyleBackColor = True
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
        Me.optionAll.Size = New System.Drawing.Size(108, 17)
        Me.optionAll.TabIndex = 0
        Me.optionAll.TabStop = True
        Me.optionAll.Text = "All training events"
        Me.optionAll.UseVisualStyleBackColor = True
        '
        'optionUpcoming
        '
        Me.optionUpcoming.AutoSize = True
        Me.optionUpcoming.Location = New System.Drawing.Point(3, 110)
        Me.optionUpcoming.Name = "optionUpcoming"
        Me.optionUpcoming.Size = New System.Drawing.Size(150, 17)
        Me.optionUpcoming.TabIndex = 3
        Me.optionUpcoming.Text = "Training events scheduled"
        Me.optionUpcoming.UseVisualStyleBackColor = True
        '
        'panelTrainingExpiring
        '
        Me.panelTrainingExpiring.Controls.Add(Me.lblDays)
        Me.panelTrainingExpiring.Controls.Add(Me.numUpcomingDays)
        Me.panelTrainingExpiring.Controls.Add(Me.lblIn)
        Me.panelTrainingExpiring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelTrainingExpiring.Location = New System.Drawing.Point(30, 133)
        Me.panelTrainingExpiring.Margin = New System.Windows.Forms.Padding(30, 3, 3, 3)
        Me.panelTrainingExpiring.Name = "panelTrainingExpiring"
        Me.panelTrainingExpiring.Size = New System.Drawing.Size(449, 26)
        Me.panelTrainingExpiring.TabIndex = 16
        '
        'lblDays
        '
        Me.lblDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDays.Location = New System.Drawing.Point(91, 0)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(30, 26)
        Me.lblDays.TabIndex = 15
        Me.lblDays.Text = "days"
        '
        'numUpcomingDays
        '
        Me.numUpcomingDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.numUpcomingDays.Location = New System.Drawing.Point(40, 0)
        Me.numUpcomingDays.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numUpcomingDays.Name = "numUpcomingDays"
        Me.numUpcomingDays.Size = New System.Drawing.Size(51, 20)
        Me.numUpcomingDays.TabIndex = 6
        Me.numUpcomingDays.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'lblIn
        '
        Me.lblIn.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblIn.Location = New System.Drawing.Point(0, 0)
        Me.lblIn.Name = "lblIn"
        Me.lblIn.Size = New System.Drawing.Size(40, 26)
        Me.lblIn.TabIndex = 16
        Me.lblIn.Text = "within"
        '
        'optionFuture
        '
        Me.optionFuture.AutoSize = True
        Me.optionFuture.Location = New System.Drawing.Point(3, 87)
        Me.optionFuture.Name = "optionFuture"
        Me.optionFuture.Size = New System.Drawing.Size(127, 17)
        Me.optionFuture.TabIndex = 2
        Me.optionFuture.Text = "Future training events"
        Me.optionFuture.UseVisualStyleBackColor = True
        '
        'comboTraining
        '
        Me.comboTraining.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboTraining.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTraining.FormattingEnabled = True
        Me.comboTraining.Location = New System.Drawing.Point(30, 63)
        Me.comboTraining.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.comboTraining.Name = "comboTraining"
        Me.comboTraining.Size = New System.Drawing.Size(452, 21)
        Me.comboTraining.TabIndex = 5
        '
        'comboQueries
        '
        Me.comboQueries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboQueries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboQueries.FormattingEnabled = True
        Me.comboQueries.Location = New System.Drawing.Point(30, 185)
        Me.comboQueries.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.comboQueries.Name = "comboQueries"
        Me.comboQueries.Size = New System.Drawing.Size(452, 21)
        Me.comboQueries.TabIndex = 7
        '
        'QueryMaintenanceControl1
        '
        Me.QueryMaintenanceControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.QueryMaintenanceControl1.Location = New System.Drawing.Point(3, 209)
        Me.QueryMaintenanceControl1.Name = "QueryMaintenanceControl1"
        Me.QueryMaintenanceControl1.Size = New System.Drawing.Size(476, 20)
        Me.QueryMaintenanceControl1.TabIndex = 21
        '
        'TrainingEventViewOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "TrainingEventViewOptions"
        Me.Size = New System.Drawing.Size(482, 461)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.panelTrainingExpiring.ResumeLayout(False)
        CType(Me.numUpcomingDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents optionCustom As System.Windows.Forms.RadioButton
    Friend WithEvents optionForTraining As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optionAll As System.Windows.Forms.RadioButton
    Friend WithEvents optionUpcoming As System.Windows.Forms.RadioButton
    Friend WithEvents panelTrainingExpiring As System.Windows.Forms.Panel
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents numUpcomingDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblIn As System.Windows.Forms.Label
    Friend WithEvents optionFuture As System.Windows.Forms.RadioButton
    Friend WithEvents comboTraining As System.Windows.Forms.ComboBox
    Friend WithEvents comboQueries As System.Windows.Forms.ComboBox
    Friend WithEvents QueryMaintenanceControl1 As Training_Manager_3.QueryMaintenanceControl

End Class
