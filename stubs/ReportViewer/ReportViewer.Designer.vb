Namespace Microsoft.Reporting.WinForms

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class ReportViewer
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

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.txtReport = New System.Windows.Forms.TextBox()
            Me.SuspendLayout()
            '
            'txtReport
            '
            Me.txtReport.BackColor = System.Drawing.SystemColors.Window
            Me.txtReport.Dock = System.Windows.Forms.DockStyle.Fill
            Me.txtReport.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9.0!)
            Me.txtReport.Multiline = True
            Me.txtReport.Name = "txtReport"
            Me.txtReport.ReadOnly = True
            Me.txtReport.ScrollBars = System.Windows.Forms.ScrollBars.Both
            Me.txtReport.TabIndex = 0
            Me.txtReport.WordWrap = False
            '
            'ReportViewer
            '
            Me.Controls.Add(Me.txtReport)
            Me.Name = "ReportViewer"
            Me.Size = New System.Drawing.Size(400, 300)
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents txtReport As System.Windows.Forms.TextBox

    End Class

End Namespace
