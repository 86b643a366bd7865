<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoPanelSelector
    Inherits System.Windows.Forms.ToolStrip

    'Control overrides dispose to clean up the component list.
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

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnHome = New System.Windows.Forms.ToolStripButton
        '
        'btnHome
        '
        Me.btnHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Padding = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.btnHome.Size = New System.Drawing.Size(52, 22)
        Me.btnHome.Text = "Home"
        Me.btnHome.ToolTipText = "Show the details"
        '
        'InfoPanelSelector
        '
        Me.RenderMode = System.Windows.Forms.ToolStripRenderMode.System

    End Sub
    Friend WithEvents btnHome As System.Windows.Forms.ToolStripButton

End Class
