<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomization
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
        Me.listBoxFields = New System.Windows.Forms.ListBox
        Me.btnNewField = New System.Windows.Forms.Button
        Me.btnDeleteField = New System.Windows.Forms.Button
        Me.btnRenameField = New System.Windows.Forms.Button
        Me.btnMoveFieldUp = New System.Windows.Forms.Button
        Me.btnMoveFieldDown = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblLine = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'listBoxFields
        '
        Me.listBoxFields.FormattingEnabled = True
        Me.listBoxFields.Location = New System.Drawing.Point(53, 14)
        Me.listBoxFields.Name = "listBoxFields"
        Me.listBoxFields.Size = New System.Drawing.Size(201, 212)
        Me.listBoxFields.TabIndex = 3
        '
        'btnNewField
        '
        Me.btnNewField.Location = New System.Drawing.Point(261, 14)
        Me.btnNewField.Name = "btnNewField"
        Me.btnNewField.Size = New System.Drawing.Size(88, 23)
        Me.btnNewField.TabIndex = 8
        Me.btnNewField.Text = "New Field"
        Me.btnNewField.UseVisualStyleBackColor = True
        '
        'btnDeleteField
        '
        Me.btnDeleteField.Location = New System.Drawing.Point(261, 43)
        Me.btnDeleteField.Name = "btnDeleteField"
        Me.btnDeleteField.Size = New System.Drawing.Size(88, 23)
        Me.btnDeleteField.TabIndex = 9
        Me.btnDeleteField.Text = "Delete Field"
        Me.btnDeleteField.UseVisualStyleBackColor = True
        '
        'btnRenameField
        '
        Me.btnRenameField.Location = New System.Drawing.Point(261, 72)
        Me.btnRenameField.Name = "btnRenameField"
        Me.btnRenameField.Size = New System.Drawing.Size(88, 23)
        Me.btnRenameField.TabIndex = 10
        Me.btnRenameField.Text = "Rename Field"
        Me.btnRenameField.UseVisualStyleBackColor = True
        '
        'btnMoveFieldUp
        '
        Me.btnMoveFieldUp.Location = New System.Drawing.Point(261, 124)
        Me.btnMoveFieldUp.Name = "btnMoveFieldUp"
        Me.btnMoveFieldUp.Size = New System.Drawing.Size(88, 23)
        Me.btnMoveFieldUp.TabIndex = 11
        Me.btnMoveFieldUp.Text = "Move Up"
        Me.btnMoveFieldUp.UseVisualStyleBackColor = True
        '
        'btnMoveFieldDown
        '
        Me.btnMoveFieldDown.Location = New System.Drawing.Point(261, 153)
        Me.btnMoveFieldDown.Name = "btnMoveFieldDown"
        Me.btnMoveFieldDown.Size = New System.Drawing.Size(88, 23)
        Me.btnMoveFieldDown.TabIndex = 12
        Me.btnMoveFieldDown.Text = "Move Down"
        Me.btnMoveFieldDown.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Fields:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.lblLine)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 237)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(360, 32)
        Me.Panel1.TabIndex = 14
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(273, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblLine
        '
        Me.lblLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLine.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLine.Location = New System.Drawing.Point(0, 0)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(360, 2)
        Me.lblLine.TabIndex = 0
        '
        'frmCustomization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(360, 269)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnMoveFieldDown)
        Me.Controls.Add(Me.btnMoveFieldUp)
        Me.Controls.Add(Me.btnRenameField)
        Me.Controls.Add(Me.btnDeleteField)
        Me.Controls.Add(Me.btnNewField)
        Me.Controls.Add(Me.listBoxFields)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomization"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customize Employee Data"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents listBoxFields As System.Windows.Forms.ListBox
    Friend WithEvents btnNewField As System.Windows.Forms.Button
    Friend WithEvents btnDeleteField As System.Windows.Forms.Button
    Friend WithEvents btnRenameField As System.Windows.Forms.Button
    Friend WithEvents btnMoveFieldUp As System.Windows.Forms.Button
    Friend WithEvents btnMoveFieldDown As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblLine As System.Windows.Forms.Label
End Class
