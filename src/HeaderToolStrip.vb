''' <summary>
''' Title strip at the top of a view or the navigation bar. HeadingText is painted in bold at the
''' left, apart from Text and the strip's items, and ampersands show as written.
''' </summary>
Public Class HeaderToolStrip

    Private _headingText As String = String.Empty

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property HeadingText() As String
        Get
            Return _headingText
        End Get
        Set(ByVal value As String)
            _headingText = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Using f As New Font(Me.Font.FontFamily, 10.0!, FontStyle.Bold)
            TextRenderer.DrawText(e.Graphics, _headingText, f, New Rectangle(6, 0, Me.Width - 40, Me.Height), _
                Me.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis)
        End Using
    End Sub

End Class
