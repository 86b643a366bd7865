''' <summary>
''' Exposes HeaderPanel1's heading text as its own HeadingText property, reading and writing the
''' panel's value directly.
''' </summary>
Public Class ViewHeadingControl

    Public Property HeadingText() As String
        Get
            Return Me.HeaderPanel1.HeadingText
        End Get
        Set(ByVal value As String)
            Me.HeaderPanel1.HeadingText = value

        End Set
    End Property


End Class
