<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryMaintenanceControl
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Me.linkLabelNew = New System.Windows.Forms.LinkLabel
        Me.linkLabelEdit = New System.Windows.Forms.LinkLabel
        Me.linkLabelDelete = New System.Windows.Forms.LinkLabel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.linkLabelEdit, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.linkLabelDelete, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.linkLabelNew, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(359, 20)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'linkLabelNew
        '
        Me.linkLabelNew.AutoSize = True
        Me.linkLabelNew.Dock = System.Windows.Forms.DockStyle.Top
        Me.linkLabelNew.Location = New System.Drawing.Point(257, 0)
        Me.linkLabelNew.Name = "linkLabelNew"
        Me.linkLabelNew.Size = New System.Drawing.Size(27, 13)
        Me.linkLabelNew.TabIndex = 0
        Me.linkLabelNew.TabStop = True
        Me.linkLabelNew.Text = "new"
        '
        'linkLabelEdit
        '
        Me.linkLabelEdit.AutoSize = True
        Me.linkLabelEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.linkLabelEdit.Location = New System.Drawing.Point(290, 0)
        Me.linkLabelEdit.Name = "linkLabelEdit"
        Me.linkLabelEdit.Size = New System.Drawing.Size(24, 13)
        Me.linkLabelEdit.TabIndex = 1
        Me.linkLabelEdit.TabStop = True
        Me.linkLabelEdit.Text = "edit"
        '
        'linkLabelDelete
        '
        Me.linkLabelDelete.AutoSize = True
        Me.linkLabelDelete.Dock = System.Windows.Forms.DockStyle.Top
        Me.linkLabelDelete.Location = New System.Drawing.Point(320, 0)
        Me.linkLabelDelete.Name = "linkLabelDelete"
        Me.linkLabelDelete.Size = New System.Drawing.Size(36, 13)
        Me.linkLabelDelete.TabIndex = 2
        Me.linkLabelDelete.TabStop = True
        Me.linkLabelDelete.Text = "delete"
        '
        'QueryMaintenanceControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "QueryMaintenanceControl"
        Me.Size = New System.Drawing.Size(359, 20)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents linkLabelEdit As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelDelete As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelNew As System.Windows.Forms.LinkLabel

End Class
