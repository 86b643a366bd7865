''' <summary>
''' Two strip controls, a binding navigator and a plain tool strip, share the same look: each
''' constructor hides the grip and installs its own nested professional renderer. That renderer
''' turns off rounded edges and, after the base border is painted, draws a one-pixel gray line
''' across the bottom. The two nested renderer classes have identical code, so a visual change made
''' in one must be repeated in the other.
''' </summary>
Public Class PlainBindingNavigator
    Inherits BindingNavigator

    Public Sub New()
        MyBase.New()
        Me.GripStyle = ToolStripGripStyle.Hidden
        Me.Renderer = New CustomToolstripRenderer()
    End Sub

    Public Class CustomToolstripRenderer
        Inherits ToolStripProfessionalRenderer

        Public Sub New()
            MyBase.New()
            Me.RoundedEdges = False
        End Sub

        Protected Overrides Sub OnRenderToolStripBorder(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
            MyBase.OnRenderToolStripBorder(e)
            Using pn As New Pen(Color.FromArgb(198, 195, 198), 1)
                ' The line sits at Height - 1 because that is the last pixel row inside the strip;
                ' drawing at Height would fall outside the painted area.
                e.Graphics.DrawLine(pn, 0, e.ToolStrip.Height - 1, e.ToolStrip.Width, e.ToolStrip.Height - 1)
            End Using
        End Sub

    End Class

End Class

Public Class PlainToolStrip
    Inherits ToolStrip

    Public Sub New()
        MyBase.New()
        Me.GripStyle = ToolStripGripStyle.Hidden
        Me.Renderer = New CustomToolstripRenderer()
    End Sub

    Public Class CustomToolstripRenderer
        Inherits ToolStripProfessionalRenderer

        Public Sub New()
            MyBase.New()
            Me.RoundedEdges = False
        End Sub

        Protected Overrides Sub OnRenderToolStripBorder(ByVal e As System.Windows.Forms.ToolStripRenderEventArgs)
            MyBase.OnRenderToolStripBorder(e)
            Using pn As New Pen(Color.FromArgb(198, 195, 198), 1)
                e.Graphics.DrawLine(pn, 0, e.ToolStrip.Height - 1, e.ToolStrip.Width, e.ToolStrip.Height - 1)
            End Using
        End Sub

    End Class

End Class
