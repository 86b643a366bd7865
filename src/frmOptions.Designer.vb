<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.btnBrowseAttachments = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAttachmentsPath = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnBrowseReports = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReportsPath = New System.Windows.Forms.TextBox()
        Me.btnClearAttachmentsPath = New System.Windows.Forms.Button()
        Me.btnClearReportsPath = New System.Windows.Forms.Button()
        Me.DialogBoxHeadingControl1 = New Training_Manager_3.DialogBoxHeadingControl()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBrowseAttachments
        '
        Me.btnBrowseAttachments.FlatAppearance.BorderSize = 0
        Me.btnBrowseAttachments.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseAttachments.Image = My.Resources.Resources.DatabaseOpen
        Me.btnBrowseAttachments.Location = New System.Drawing.Point(363, 103)
        Me.btnBrowseAttachments.Name = "btnBrowseAttachments"
        Me.btnBrowseAttachments.Size = New System.Drawing.Size(22, 24)
        Me.btnBrowseAttachments.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.btnBrowseAttachments, "Specify custom attachments path")
        Me.btnBrowseAttachments.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(7, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 23)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Attachments path:"
        '
        'txtAttachmentsPath
        '
        Me.txtAttachmentsPath.Location = New System.Drawing.Point(7, 106)
        Me.txtAttachmentsPath.Name = "txtAttachmentsPath"
        Me.txtAttachmentsPath.ReadOnly = True
        Me.txtAttachmentsPath.Size = New System.Drawing.Size(350, 20)
        Me.txtAttachmentsPath.TabIndex = 56
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 203)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(426, 37)
        Me.Panel1.TabIndex = 51
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(346, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 63
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(264, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 23)
        Me.btnOK.TabIndex = 62
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnBrowseReports
        '
        Me.btnBrowseReports.FlatAppearance.BorderSize = 0
        Me.btnBrowseReports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrowseReports.Image = My.Resources.Resources.DatabaseOpen
        Me.btnBrowseReports.Location = New System.Drawing.Point(363, 165)
        Me.btnBrowseReports.Name = "btnBrowseReports"
        Me.btnBrowseReports.Size = New System.Drawing.Size(22, 24)
        Me.btnBrowseReports.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.btnBrowseReports, "Specify path for custom reports")
        Me.btnBrowseReports.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 23)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Reports path:"
        '
        'txtReportsPath
        '
        Me.txtReportsPath.Location = New System.Drawing.Point(7, 168)
        Me.txtReportsPath.Name = "txtReportsPath"
        Me.txtReportsPath.ReadOnly = True
        Me.txtReportsPath.Size = New System.Drawing.Size(350, 20)
        Me.txtReportsPath.TabIndex = 61
        '
        'btnClearAttachmentsPath
        '
        Me.btnClearAttachmentsPath.FlatAppearance.BorderSize = 0
        Me.btnClearAttachmentsPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearAttachmentsPath.Image = My.Resources.Resources.Delete
        Me.btnClearAttachmentsPath.Location = New System.Drawing.Point(391, 103)
        Me.btnClearAttachmentsPath.Name = "btnClearAttachmentsPath"
        Me.btnClearAttachmentsPath.Size = New System.Drawing.Size(22, 24)
        Me.btnClearAttachmentsPath.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.btnClearAttachmentsPath, "Reset to default")
        Me.btnClearAttachmentsPath.UseVisualStyleBackColor = True
        '
        'btnClearReportsPath
        '
        Me.btnClearReportsPath.FlatAppearance.BorderSize = 0
        Me.btnClearReportsPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearReportsPath.Image = My.Resources.Resources.Delete
        Me.btnClearReportsPath.Location = New System.Drawing.Point(391, 165)
        Me.btnClearReportsPath.Name = "btnClearReportsPath"
        Me.btnClearReportsPath.Size = New System.Drawing.Size(22, 24)
        Me.btnClearReportsPath.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.btnClearReportsPath, "Clear")
        Me.btnClearReportsPath.UseVisualStyleBackColor = True
        '
        'DialogBoxHeadingControl1
        '
        Me.DialogBoxHeadingControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DialogBoxHeadingControl1.HeadingText = "Options"
        Me.DialogBoxHeadingControl1.Location = New System.Drawing.Point(4, 4)
        Me.DialogBoxHeadingControl1.Name = "DialogBoxHeadingControl1"
        Me.DialogBoxHeadingControl1.Size = New System.Drawing.Size(426, 76)
        Me.DialogBoxHeadingControl1.SubHeadingText = "Attachments are stored in your Documents folder but can be placed on a shared netw" & _
    "ork drive. Custom reports can be placed into a folder to replace the ones which " & _
    "are built in."
        Me.DialogBoxHeadingControl1.TabIndex = 65
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        ' Before ClientSize: Mono keeps the Size, not the ClientSize, when the caption appears.
        Me.Text = " "
        Me.ClientSize = New System.Drawing.Size(434, 244)
        Me.ControlBox = False
        Me.Controls.Add(Me.DialogBoxHeadingControl1)
        Me.Controls.Add(Me.btnClearReportsPath)
        Me.Controls.Add(Me.btnClearAttachmentsPath)
        Me.Controls.Add(Me.btnBrowseReports)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtReportsPath)
        Me.Controls.Add(Me.btnBrowseAttachments)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAttachmentsPath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.Padding = New System.Windows.Forms.Padding(4)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBrowseAttachments As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAttachmentsPath As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnBrowseReports As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtReportsPath As System.Windows.Forms.TextBox
    Friend WithEvents btnClearAttachmentsPath As System.Windows.Forms.Button
    Friend WithEvents btnClearReportsPath As System.Windows.Forms.Button
    Friend WithEvents DialogBoxHeadingControl1 As Training_Manager_3.DialogBoxHeadingControl
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
