<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewHeadingControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViewHeadingControl))
        Me.HeaderPanel1 = New Training_Manager_3.HeaderPanel
        Me.SuspendLayout()
        '
        'HeaderPanel1
        '
        Me.HeaderPanel1.BackgroundImage = CType(resources.GetObject("HeaderPanel1.BackgroundImage"), System.Drawing.Image)
        Me.HeaderPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel1.HeadingText = "Forms"
        Me.HeaderPanel1.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel1.Name = "HeaderPanel1"
        Me.HeaderPanel1.Padding = New System.Windows.Forms.Padding(4, 2, 2, 2)
        Me.HeaderPanel1.Size = New System.Drawing.Size(608, 25)
        Me.HeaderPanel1.TabIndex = 0
        '
        'ViewHeadingControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.HeaderPanel1)
        Me.Name = "ViewHeadingControl"
        Me.Size = New System.Drawing.Size(608, 28)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeaderPanel1 As Training_Manager_3.HeaderPanel

End Class
