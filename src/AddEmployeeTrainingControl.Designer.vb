<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddEmployeeTrainingControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Me.PanelDetails = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.DbDateTimePickerExpirationDate = New Training_Manager_3.DBDateTimePicker
        Me.DbDateTimePickerDateQualified = New Training_Manager_3.DBDateTimePicker
        Me.lblSelectedTraining = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtComments = New System.Windows.Forms.TextBox
        Me.groupBoxAll = New System.Windows.Forms.GroupBox
        Me.CheckedListBoxTraining = New System.Windows.Forms.CheckedListBox
        Me.bsTraining = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelDetails.SuspendLayout()
        Me.groupBoxAll.SuspendLayout()
        CType(Me.bsTraining, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelDetails
        '
        Me.PanelDetails.BackColor = System.Drawing.Color.Transparent
        Me.PanelDetails.Controls.Add(Me.Label4)
        Me.PanelDetails.Controls.Add(Me.DbDateTimePickerExpirationDate)
        Me.PanelDetails.Controls.Add(Me.DbDateTimePickerDateQualified)
        Me.PanelDetails.Controls.Add(Me.lblSelectedTraining)
        Me.PanelDetails.Controls.Add(Me.Label1)
        Me.PanelDetails.Controls.Add(Me.Label2)
        Me.PanelDetails.Controls.Add(Me.Label3)
        Me.PanelDetails.Controls.Add(Me.txtComments)
        Me.PanelDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetails.Location = New System.Drawing.Point(174, 0)
        Me.PanelDetails.Name = "PanelDetails"
        Me.PanelDetails.Size = New System.Drawing.Size(353, 271)
        Me.PanelDetails.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Details for:"
        '
        'DbDateTimePickerExpirationDate
        '
        Me.DbDateTimePickerExpirationDate.CustomFormat = "MM/dd/yyyy"
        Me.DbDateTimePickerExpirationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DbDateTimePickerExpirationDate.Location = New System.Drawing.Point(79, 86)
        Me.DbDateTimePickerExpirationDate.Name = "DbDateTimePickerExpirationDate"
        Me.DbDateTimePickerExpirationDate.Size = New System.Drawing.Size(151, 20)
        Me.DbDateTimePickerExpirationDate.TabIndex = 21
        Me.DbDateTimePickerExpirationDate.Value = New Date(2007, 5, 14, 0, 0, 0, 0)
        '
        'DbDateTimePickerDateQualified
        '
        Me.DbDateTimePickerDateQualified.CustomFormat = "MM/dd/yyyy"
        Me.DbDateTimePickerDateQualified.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DbDateTimePickerDateQualified.Location = New System.Drawing.Point(79, 51)
        Me.DbDateTimePickerDateQualified.Name = "DbDateTimePickerDateQualified"
        Me.DbDateTimePickerDateQualified.Size = New System.Drawing.Size(151, 20)
        Me.DbDateTimePickerDateQualified.TabIndex = 20
        Me.DbDateTimePickerDateQualified.Value = New Date(2007, 5, 14, 0, 0, 0, 0)
        '
        'lblSelectedTraining
        '
        Me.lblSelectedTraining.AutoSize = True
        Me.lblSelectedTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedTraining.Location = New System.Drawing.Point(58, 0)
        Me.lblSelectedTraining.Name = "lblSelectedTraining"
        Me.lblSelectedTraining.Size = New System.Drawing.Size(45, 13)
        Me.lblSelectedTraining.TabIndex = 19
        Me.lblSelectedTraining.Text = "Label4"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Qualified"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Expires"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Comments"
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(79, 126)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComments.Size = New System.Drawing.Size(151, 80)
        Me.txtComments.TabIndex = 16
        '
        'groupBoxAll
        '
        Me.groupBoxAll.Controls.Add(Me.CheckedListBoxTraining)
        Me.groupBoxAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.groupBoxAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.groupBoxAll.Location = New System.Drawing.Point(0, 0)
        Me.groupBoxAll.Margin = New System.Windows.Forms.Padding(22)
        Me.groupBoxAll.Name = "groupBoxAll"
        Me.groupBoxAll.Size = New System.Drawing.Size(174, 271)
        Me.groupBoxAll.TabIndex = 20
        Me.groupBoxAll.TabStop = False
        Me.groupBoxAll.Text = "Training"
        '
        'CheckedListBoxTraining
        '
        Me.CheckedListBoxTraining.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CheckedListBoxTraining.CheckOnClick = True
        Me.CheckedListBoxTraining.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBoxTraining.FormattingEnabled = True
        Me.CheckedListBoxTraining.Location = New System.Drawing.Point(3, 16)
        Me.CheckedListBoxTraining.Name = "CheckedListBoxTraining"
        Me.CheckedListBoxTraining.Size = New System.Drawing.Size(168, 240)
        Me.CheckedListBoxTraining.TabIndex = 0
        '
        'AddEmployeeTrainingControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.PanelDetails)
        Me.Controls.Add(Me.groupBoxAll)
        Me.Name = "AddEmployeeTrainingControl"
        Me.Size = New System.Drawing.Size(527, 271)
        Me.PanelDetails.ResumeLayout(False)
        Me.PanelDetails.PerformLayout()
        Me.groupBoxAll.ResumeLayout(False)
        CType(Me.bsTraining, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelDetails As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents groupBoxAll As System.Windows.Forms.GroupBox
    Friend WithEvents CheckedListBoxTraining As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblSelectedTraining As System.Windows.Forms.Label
    Friend WithEvents bsTraining As System.Windows.Forms.BindingSource
    Friend WithEvents DbDateTimePickerExpirationDate As DBDateTimePicker
    Friend WithEvents DbDateTimePickerDateQualified As DBDateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
