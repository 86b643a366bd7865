<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTrainingEmployees
    Inherits AddDialog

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
        Me.components = New System.ComponentModel.Container
        Me.panelOkCancel = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.groupBoxAll = New System.Windows.Forms.GroupBox
        Me.CheckedListBoxEmployees = New System.Windows.Forms.CheckedListBox
        Me.DialogBoxHeadingControl1 = New Training_Manager_3.DialogBoxHeadingControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEmployeeTrainingNotes = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.PanelDetails = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.DbDateTimePickerExpirationDate = New Training_Manager_3.DBDateTimePicker
        Me.DbDateTimePickerDateQualified = New Training_Manager_3.DBDateTimePicker
        Me.lblSelectedEmployee = New System.Windows.Forms.Label
        Me.bsEmployeeTraining = New System.Windows.Forms.BindingSource(Me.components)
        Me.panelOkCancel.SuspendLayout()
        Me.groupBoxAll.SuspendLayout()
        Me.PanelDetails.SuspendLayout()
        CType(Me.bsEmployeeTraining, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panelOkCancel
        '
        Me.panelOkCancel.Controls.Add(Me.btnCancel)
        Me.panelOkCancel.Controls.Add(Me.btnOK)
        Me.panelOkCancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelOkCancel.Location = New System.Drawing.Point(0, 248)
        Me.panelOkCancel.Name = "panelOkCancel"
        Me.panelOkCancel.Size = New System.Drawing.Size(434, 34)
        Me.panelOkCancel.TabIndex = 10
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(356, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(275, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'groupBoxAll
        '
        Me.groupBoxAll.Controls.Add(Me.CheckedListBoxEmployees)
        Me.groupBoxAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.groupBoxAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.groupBoxAll.Location = New System.Drawing.Point(0, 64)
        Me.groupBoxAll.Margin = New System.Windows.Forms.Padding(22)
        Me.groupBoxAll.Name = "groupBoxAll"
        Me.groupBoxAll.Size = New System.Drawing.Size(174, 184)
        Me.groupBoxAll.TabIndex = 1
        Me.groupBoxAll.TabStop = False
        Me.groupBoxAll.Text = "Employees"
        '
        'CheckedListBoxEmployees
        '
        Me.CheckedListBoxEmployees.CheckOnClick = True
        Me.CheckedListBoxEmployees.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBoxEmployees.FormattingEnabled = True
        Me.CheckedListBoxEmployees.Location = New System.Drawing.Point(3, 16)
        Me.CheckedListBoxEmployees.Name = "CheckedListBoxEmployees"
        Me.CheckedListBoxEmployees.Size = New System.Drawing.Size(168, 154)
        Me.CheckedListBoxEmployees.TabIndex = 0
        '
        'DialogBoxHeadingControl1
        '
        Me.DialogBoxHeadingControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DialogBoxHeadingControl1.HeadingText = "Add employees for this training"
        Me.DialogBoxHeadingControl1.Location = New System.Drawing.Point(0, 0)
        Me.DialogBoxHeadingControl1.Name = "DialogBoxHeadingControl1"
        Me.DialogBoxHeadingControl1.Size = New System.Drawing.Size(434, 64)
        Me.DialogBoxHeadingControl1.SubHeadingText = "Select an employee and input their details for this training"
        Me.DialogBoxHeadingControl1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Qualified"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Expires"
        '
        'txtEmployeeTrainingNotes
        '
        Me.txtEmployeeTrainingNotes.Location = New System.Drawing.Point(81, 108)
        Me.txtEmployeeTrainingNotes.Multiline = True
        Me.txtEmployeeTrainingNotes.Name = "txtEmployeeTrainingNotes"
        Me.txtEmployeeTrainingNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmployeeTrainingNotes.Size = New System.Drawing.Size(151, 61)
        Me.txtEmployeeTrainingNotes.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Comments"
        '
        'PanelDetails
        '
        Me.PanelDetails.Controls.Add(Me.Label4)
        Me.PanelDetails.Controls.Add(Me.DbDateTimePickerExpirationDate)
        Me.PanelDetails.Controls.Add(Me.DbDateTimePickerDateQualified)
        Me.PanelDetails.Controls.Add(Me.lblSelectedEmployee)
        Me.PanelDetails.Controls.Add(Me.Label1)
        Me.PanelDetails.Controls.Add(Me.Label2)
        Me.PanelDetails.Controls.Add(Me.Label3)
        Me.PanelDetails.Controls.Add(Me.txtEmployeeTrainingNotes)
        Me.PanelDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetails.Location = New System.Drawing.Point(174, 64)
        Me.PanelDetails.Name = "PanelDetails"
        Me.PanelDetails.Size = New System.Drawing.Size(260, 184)
        Me.PanelDetails.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Details for:"
        '
        'DbDateTimePickerExpirationDate
        '
        Me.DbDateTimePickerExpirationDate.CustomFormat = "MM/dd/yyyy"
        Me.DbDateTimePickerExpirationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DbDateTimePickerExpirationDate.Location = New System.Drawing.Point(81, 75)
        Me.DbDateTimePickerExpirationDate.Name = "DbDateTimePickerExpirationDate"
        Me.DbDateTimePickerExpirationDate.Size = New System.Drawing.Size(151, 20)
        Me.DbDateTimePickerExpirationDate.TabIndex = 21
        Me.DbDateTimePickerExpirationDate.Value = New Date(2007, 5, 14, 0, 0, 0, 0)
        '
        'DbDateTimePickerDateQualified
        '
        Me.DbDateTimePickerDateQualified.CustomFormat = "MM/dd/yyyy"
        Me.DbDateTimePickerDateQualified.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DbDateTimePickerDateQualified.Location = New System.Drawing.Point(81, 40)
        Me.DbDateTimePickerDateQualified.Name = "DbDateTimePickerDateQualified"
        Me.DbDateTimePickerDateQualified.Size = New System.Drawing.Size(151, 20)
        Me.DbDateTimePickerDateQualified.TabIndex = 20
        Me.DbDateTimePickerDateQualified.Value = New Date(2007, 5, 14, 0, 0, 0, 0)
        '
        'lblSelectedEmployee
        '
        Me.lblSelectedEmployee.AutoSize = True
        Me.lblSelectedEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedEmployee.Location = New System.Drawing.Point(70, 3)
        Me.lblSelectedEmployee.Name = "lblSelectedEmployee"
        Me.lblSelectedEmployee.Size = New System.Drawing.Size(115, 13)
        Me.lblSelectedEmployee.TabIndex = 19
        Me.lblSelectedEmployee.Text = "Selected Employee"
        '
        'frmAddTrainingEmployees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(434, 282)
        Me.Controls.Add(Me.PanelDetails)
        Me.Controls.Add(Me.groupBoxAll)
        Me.Controls.Add(Me.panelOkCancel)
        Me.Controls.Add(Me.DialogBoxHeadingControl1)
        Me.Name = "frmAddTrainingEmployees"
        Me.panelOkCancel.ResumeLayout(False)
        Me.groupBoxAll.ResumeLayout(False)
        Me.PanelDetails.ResumeLayout(False)
        Me.PanelDetails.PerformLayout()
        CType(Me.bsEmployeeTraining, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelOkCancel As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents groupBoxAll As System.Windows.Forms.GroupBox
    Friend WithEvents DialogBoxHeadingControl1 As Training_Manager_3.DialogBoxHeadingControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEmployeeTrainingNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelDetails As System.Windows.Forms.Panel
    Friend WithEvents CheckedListBoxEmployees As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblSelectedEmployee As System.Windows.Forms.Label
    Friend WithEvents bsEmployeeTraining As System.Windows.Forms.BindingSource
    Friend WithEvents DbDateTimePickerDateQualified As Training_Manager_3.DBDateTimePicker
    Friend WithEvents DbDateTimePickerExpirationDate As Training_Manager_3.DBDateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
