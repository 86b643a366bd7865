''' <summary>
''' A ViewBase view that supplies no info panels and does nothing when asked to print details.
''' </summary>
Public Class StatusView
    Inherits ViewBase

#Region " Constructor "
    Public Sub New()
        Me.InitializeComponent()
    End Sub
#End Region

#Region " Methods "

    Protected Overrides Function InfoPanels() As InfoPanelBase()

        ' An upper bound of -1 gives a zero-length array, so callers get an empty array rather
        ' than Nothing.
        Dim myInfoPanels(-1) As InfoPanelBase

        Return myInfoPanels

    End Function

    Friend Overrides Sub PrintDetails(ByVal preview As Boolean, ByVal currentRecordOnly As Boolean)

    End Sub
#End Region

End Class
