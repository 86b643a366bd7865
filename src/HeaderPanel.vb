''' <summary>
''' Panel that paints HeadingText in bold over its background, inside its Padding.
''' </summary>
Public Class HeaderPanel

    Private _headingText As String = String.Empty

    Public Property HeadingText() As String
        Get
            Return _headingText
        End Get
        Set(ByVal value As String)
            _headingText = value
            ' Invalidate makes the panel repaint right away; without it, a new heading would not
            ' show until something else caused a repaint.
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Using f As New Font(Me.Font.FontFamily, 10.0!, FontStyle.Bold)
            ' DisplayRectangle is the client area less Padding, so the text stays inside the
            ' padding; NoPrefix shows ampersands as written.
            TextRenderer.DrawText(e.Graphics, _headingText, f, Me.DisplayRectangle, Me.ForeColor, _
                TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis)
        End Using
    End Sub

End Class
