<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewCustomColumn
    Inherits Training_Manager_3.AddDialog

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
        Me.DialogBoxHeadingControl1 = New Training_Manager_3.DialogBoxHeadingControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFieldName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.optionComboBox = New System.Windows.Forms.RadioButton
        Me.optionNumeric = New System.Windows.Forms.RadioButton
        Me.optionDate = New System.Windows.Forms.RadioButton
        Me.optionMemo = New System.Windows.Forms.RadioButton
        Me.optionText = New System.Windows.Forms.RadioButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DialogBoxHeadingControl1
        '
        Me.DialogBoxHeadingControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DialogBoxHeadingControl1.HeadingText = "Add Custom Data Field"
        Me.DialogBoxHeadingControl1.Location = New System.Drawing.Point(0, 0)
        Me.DialogBoxHeadingControl1.Name = "DialogBoxHeadingControl1"
        Me.DialogBoxHeadingControl1.Size = New System.Drawing.Size(420, 54)
        Me.DialogBoxHeadingControl1.SubHeadingText = "Please specify a field name and choose the type of control for the new field"
        Me.DialogBoxHeadingControl1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Field Label"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFieldName
        '
        Me.txtFieldName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldName.Location = New System.Drawing.Point(126, 82)
        Me.txtFieldName.MaxLength = 50
        Me.txtFieldName.Name = "txtFieldName"
        Me.txtFieldName.Size = New System.Drawing.Size(250, 20)
        Me.txtFieldName.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Type of data/control"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 303)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 36)
        Me.Panel1.TabIndex = 13
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(333, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(252, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'optionComboBox
        '
        Me.optionComboBox.Image = My.Resources.Resources.ComboBox
        Me.optionComboBox.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optionComboBox.Location = New System.Drawing.Point(126, 144)
        Me.optionComboBox.Name = "optionComboBox"
        Me.optionComboBox.Size = New System.Drawing.Size(263, 24)
        Me.optionComboBox.TabIndex = 11
        Me.optionComboBox.Text = "Selection box (drop-down list of choices)"
        Me.optionComboBox.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.optionComboBox.UseVisualStyleBackColor = True
        '
        'optionNumeric
        '
        Me.optionNumeric.Image = My.Resources.Resources.NumberPicker
        Me.optionNumeric.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optionNumeric.Location = New System.Drawing.Point(126, 234)
        Me.optionNumeric.Name = "optionNumeric"
        Me.optionNumeric.Size = New System.Drawing.Size(263, 24)
        Me.optionNumeric.TabIndex = 10
        Me.optionNumeric.Text = "Numeric (allows only numbers)"
        Me.optionNumeric.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.optionNumeric.UseVisualStyleBackColor = True
        '
        'optionDate
        '
        Me.optionDate.Image = My.Resources.Resources.datePicker
        Me.optionDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optionDate.Location = New System.Drawing.Point(126, 204)
        Me.optionDate.Name = "optionDate"
        Me.optionDate.Size = New System.Drawing.Size(263, 24)
        Me.optionDate.TabIndex = 9
        Me.optionDate.Text = "Date (pop-up calendar)"
        Me.optionDate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.optionDate.UseVisualStyleBackColor = True
        '
        'optionMemo
        '
        Me.optionMemo.Image = My.Resources.Resources.Memo
        Me.optionMemo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optionMemo.Location = New System.Drawing.Point(126, 174)
        Me.optionMemo.Name = "optionMemo"
        Me.optionMemo.Size = New System.Drawing.Size(263, 24)
        Me.optionMemo.TabIndex = 8
        Me.optionMemo.Text = "Notes (multiple lines of text)"
        Me.optionMemo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.optionMemo.UseVisualStyleBackColor = True
        '
        'optionText
        '
        Me.optionText.Checked = True
        Me.optionText.Image = My.Resources.Resources.TextBox
        Me.optionText.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.optionText.Location = New System.Drawing.Point(126, 114)
        Me.optionText.Name = "optionText"
        Me.optionText.Size = New System.Drawing.Size(273, 24)
        Me.optionText.TabIndex = 5
        Me.optionText.TabStop = True
        Me.optionText.Text = "Single line of text (up to 255 characters)"
        Me.optionText.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.optionText.UseVisualStyleBackColor = True
        '
        'frmNewCustomColumn
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(420, 339)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.optionComboBox)
        Me.Controls.Add(Me.optionNumeric)
        Me.Controls.Add(Me.optionDate)
        Me.Controls.Add(Me.optionMemo)
        Me.Controls.Add(Me.optionText)
        Me.Controls.Add(Me.txtFieldName)
        Me.Controls.Add(Me.DialogBoxHeadingControl1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmNewCustomColumn"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DialogBoxHeadingControl1 As Training_Manager_3.DialogBoxHeadingControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFieldName As System.Windows.Forms.TextBox
    Friend WithEvents optionText As System.Windows.Forms.RadioButton
    Friend WithEvents optionMemo As System.Windows.Forms.RadioButton
    Friend WithEvents optionDate As System.Windows.Forms.RadioButton
    Friend WithEvents optionNumeric As System.Windows.Forms.RadioButton
    Friend WithEvents optionComboBox As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
