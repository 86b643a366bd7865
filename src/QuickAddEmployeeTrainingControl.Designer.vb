<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuickAddEmployeeTrainingControl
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
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.txtTrainingName = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.txtEmployeeTrainingNotes = New System.Windows.Forms.TextBox
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.DbDateTimePickerExpirationDate = New Training_Manager_3.DBDateTimePicker
    Me.DbDateTimePickerDateQualified = New Training_Manager_3.DBDateTimePicker
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(3, 98)
    Me.Label5.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(79, 13)
    Me.Label5.TabIndex = 10
    Me.Label5.Text = "Expiration Date"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(3, 49)
    Me.Label4.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(69, 13)
    Me.Label4.TabIndex = 8
    Me.Label4.Text = "Date Trained"
    '
    'txtTrainingName
    '
    Me.txtTrainingName.Location = New System.Drawing.Point(20, 16)
    Me.txtTrainingName.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
    Me.txtTrainingName.Name = "txtTrainingName"
    Me.txtTrainingName.Size = New System.Drawing.Size(288, 20)
    Me.txtTrainingName.TabIndex = 7
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(3, 0)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(76, 13)
    Me.Label3.TabIndex = 6
    Me.Label3.Text = "Training Name"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(3, 147)
    Me.Label1.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(76, 13)
    Me.Label1.TabIndex = 12
    Me.Label1.Text = "Training Notes"
    '
    'txtEmployeeTrainingNotes
    '
    Me.txtEmployeeTrainingNotes.Location = New System.Drawing.Point(20, 163)
    Me.txtEmployeeTrainingNotes.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
    Me.txtEmployeeTrainingNotes.Multiline = True
    Me.txtEmployeeTrainingNotes.Name = "txtEmployeeTrainingNotes"
    Me.txtEmployeeTrainingNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtEmployeeTrainingNotes.Size = New System.Drawing.Size(288, 68)
    Me.txtEmployeeTrainingNotes.TabIndex = 13
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.DbDateTimePickerExpirationDate, 0, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.txtEmployeeTrainingNotes, 0, 7)
    Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 6)
    Me.TableLayoutPanel1.Controls.Add(Me.txtTrainingName, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.DbDateTimePickerDateQualified, 0, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(30, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 8
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(366, 289)
    Me.TableLayoutPanel1.TabIndex = 14
    '
    'DbDateTimePickerExpirationDate
    '
    Me.DbDateTimePickerExpirationDate.CustomFormat = "MM/dd/yyyy"
    Me.DbDateTimePickerExpirationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.DbDateTimePickerExpirationDate.Location = New System.Drawing.Point(20, 114)
    Me.DbDateTimePickerExpirationDate.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
    Me.DbDateTimePickerExpirationDate.Name = "DbDateTimePickerExpirationDate"
    Me.DbDateTimePickerExpirationDate.Size = New System.Drawing.Size(140, 20)
    Me.DbDateTimePickerExpirationDate.TabIndex = 11
    Me.DbDateTimePickerExpirationDate.Value = New Date(2007, 5, 15, 0, 0, 0, 0)
    '
    'DbDateTimePickerDateQualified
    '
    Me.DbDateTimePickerDateQualified.CustomFormat = "MM/dd/yyyy"
    Me.DbDateTimePickerDateQualified.Format = System.Windows.Forms.DateTimePickerFormat.Custom
    Me.DbDateTimePickerDateQualified.Location = New System.Drawing.Point(20, 65)
    Me.DbDateTimePickerDateQualified.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
    Me.DbDateTimePickerDateQualified.Name = "DbDateTimePickerDateQualified"
    Me.DbDateTimePickerDateQualified.Size = New System.Drawing.Size(140, 20)
    Me.DbDateTimePickerDateQualified.TabIndex = 9
    Me.DbDateTimePickerDateQualified.Value = New Date(2007, 5, 15, 0, 0, 0, 0)
    '
    'QuickAddEmployeeTrainingControl
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Name = "QuickAddEmployeeTrainingControl"
    Me.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
    Me.Size = New System.Drawing.Size(396, 289)
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents txtTrainingName As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtEmployeeTrainingNotes As System.Windows.Forms.TextBox
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents DbDateTimePickerDateQualified As Training_Manager_3.DBDateTimePicker
  Friend WithEvents DbDateTimePickerExpirationDate As Training_Manager_3.DBDateTimePicker

End Class
