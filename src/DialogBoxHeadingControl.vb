''' <summary>
''' Banner at the top of a dialog: a bold heading with a sub-heading below it that wraps within
''' the control's height. Both texts show ampersands as written.
''' </summary>
Public Class DialogBoxHeadingControl

    Public Property HeadingText() As String
        Get
            Return lblHeading.Text
        End Get
        Set(ByVal value As String)
            lblHeading.Text = value
        End Set
    End Property

    Public Property SubHeadingText() As String
        Get
            Return lblSubHeading.Text
        End Get
        Set(ByVal value As String)
            lblSubHeading.Text = value
        End Set
    End Property

End Class
