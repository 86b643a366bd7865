<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogBoxHeadingControl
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
        Me.lblSubHeading = New System.Windows.Forms.Label
        Me.lblHeading = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblSubHeading
        '
        Me.lblSubHeading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSubHeading.Location = New System.Drawing.Point(8, 22)
        Me.lblSubHeading.Name = "lblSubHeading"
        Me.lblSubHeading.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.lblSubHeading.Size = New System.Drawing.Size(384, 38)
        Me.lblSubHeading.TabIndex = 1
        Me.lblSubHeading.UseMnemonic = False
        '
        'lblHeading
        '
        Me.lblHeading.AutoEllipsis = True
        Me.lblHeading.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(8, 4)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(384, 18)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.UseMnemonic = False
        '
        'DialogBoxHeadingControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.lblSubHeading)
        Me.Controls.Add(Me.lblHeading)
        Me.Name = "DialogBoxHeadingControl"
        Me.Padding = New System.Windows.Forms.Padding(8, 4, 8, 0)
        Me.Size = New System.Drawing.Size(400, 60)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSubHeading As System.Windows.Forms.Label
    Friend WithEvents lblHeading As System.Windows.Forms.Label

End Class
