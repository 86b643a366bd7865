<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hgComboBox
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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.btnEditList = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(276, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'btnEditList
        '
        Me.btnEditList.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEditList.Location = New System.Drawing.Point(276, 0)
        Me.btnEditList.Name = "btnEditList"
        Me.btnEditList.Size = New System.Drawing.Size(24, 21)
        Me.btnEditList.TabIndex = 1
        Me.btnEditList.TabStop = False
        Me.btnEditList.Text = "..."
        Me.btnEditList.UseVisualStyleBackColor = True
        '
        'hgComboBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.btnEditList)
        Me.Name = "hgComboBox"
        Me.Size = New System.Drawing.Size(300, 21)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnEditList As System.Windows.Forms.Button

End Class
