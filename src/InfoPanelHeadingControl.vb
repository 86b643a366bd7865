''' <summary>
''' One-line heading bar at the top of an info panel. An ampersand in the text marks an access key,
''' so callers double any that must show literally.
''' </summary>
Public Class InfoPanelHeadingControl

    Public Property HeadingText() As String
        Get
            Return lblHeading.Text
        End Get
        Set(ByVal value As String)
            lblHeading.Text = value
        End Set
    End Property

End Class
