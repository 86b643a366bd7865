<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKeywordMaintenance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKeywordMaintenance))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.ListBoxKeywords = New System.Windows.Forms.ListBox
        Me.txtNewKeyword = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.lblKeyword = New System.Windows.Forms.Label
        Me.btnModify = New System.Windows.Forms.Button
        Me.DialogBoxHeadingControl1 = New Training_Manager_3.DialogBoxHeadingControl
        Me.txtModifyDelete = New System.Windows.Forms.TextBox
        Me.lblNewKeyword = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 233)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(383, 37)
        Me.Panel1.TabIndex = 52
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(303, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 63
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(221, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 23)
        Me.btnOK.TabIndex = 62
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        Me.btnOK.Visible = False
        '
        'ListBoxKeywords
        '
        Me.ListBoxKeywords.FormattingEnabled = True
        Me.ListBoxKeywords.Location = New System.Drawing.Point(13, 61)
        Me.ListBoxKeywords.Name = "ListBoxKeywords"
        Me.ListBoxKeywords.Size = New System.Drawing.Size(166, 160)
        Me.ListBoxKeywords.TabIndex = 54
        '
        'txtNewKeyword
        '
        Me.txtNewKeyword.Location = New System.Drawing.Point(202, 172)
        Me.txtNewKeyword.Name = "txtNewKeyword"
        Me.txtNewKeyword.Size = New System.Drawing.Size(167, 20)
        Me.txtNewKeyword.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(318, 198)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(51, 23)
        Me.btnAdd.TabIndex = 56
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Location = New System.Drawing.Point(202, 84)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(56, 23)
        Me.btnDelete.TabIndex = 58
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'lblKeyword
        '
        Me.lblKeyword.AutoSize = True
        Me.lblKeyword.Location = New System.Drawing.Point(199, 61)
        Me.lblKeyword.Name = "lblKeyword"
        Me.lblKeyword.Size = New System.Drawing.Size(51, 13)
        Me.lblKeyword.TabIndex = 59
        Me.lblKeyword.Text = "Keyword:"
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(264, 84)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(50, 23)
        Me.btnModify.TabIndex = 60
        Me.btnModify.Text = "Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'DialogBoxHeadingControl1
        '
        Me.DialogBoxHeadingControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DialogBoxHeadingControl1.HeadingText = "Edit DropDown List Options"
        Me.DialogBoxHeadingControl1.Location = New System.Drawing.Point(0, 0)
        Me.DialogBoxHeadingControl1.Name = "DialogBoxHeadingControl1"
        Me.DialogBoxHeadingControl1.Size = New System.Drawing.Size(383, 54)
        Me.DialogBoxHeadingControl1.SubHeadingText = "Add or remove items that appear in the drop-down list"
        Me.DialogBoxHeadingControl1.TabIndex = 53
        '
        'txtModifyDelete
        '
        Me.txtModifyDelete.Location = New System.Drawing.Point(256, 58)
        Me.txtModifyDelete.Name = "txtModifyDelete"
        Me.txtModifyDelete.Size = New System.Drawing.Size(112, 20)
        Me.txtModifyDelete.TabIndex = 61
        '
        'lblNewKeyword
        '
        Me.lblNewKeyword.AutoSize = True
        Me.lblNewKeyword.Location = New System.Drawing.Point(202, 153)
        Me.lblNewKeyword.Name = "lblNewKeyword"
        Me.lblNewKeyword.Size = New System.Drawing.Size(76, 13)
        Me.lblNewKeyword.TabIndex = 62
        Me.lblNewKeyword.Text = "New Keyword:"
        '
        'frmKeywordMaintenance
        '
        Me.AcceptButton = Me.btnAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        ' Before ClientSize: Mono keeps the Size, not the ClientSize, when the caption appears.
        Me.Text = " "
        Me.ClientSize = New System.Drawing.Size(383, 270)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNewKeyword)
        Me.Controls.Add(Me.txtModifyDelete)
        Me.Controls.Add(Me.btnModify)
        Me.Controls.Add(Me.lblKeyword)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtNewKeyword)
        Me.Controls.Add(Me.ListBoxKeywords)
        Me.Controls.Add(Me.DialogBoxHeadingControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmKeywordMaintenance"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents DialogBoxHeadingControl1 As Training_Manager_3.DialogBoxHeadingControl
    Friend WithEvents ListBoxKeywords As System.Windows.Forms.ListBox
    Friend WithEvents txtNewKeyword As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblKeyword As System.Windows.Forms.Label
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents txtModifyDelete As System.Windows.Forms.TextBox
    Friend WithEvents lblNewKeyword As System.Windows.Forms.Label
End Class
