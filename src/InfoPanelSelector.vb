''' <summary>
''' Button strip above a view's info panels. It puts its own Home button at index 0, before the
''' designer's buttons; ViewBase maps button n (n &gt;= 1) to info panel n - 1.
''' </summary>
Public Class InfoPanelSelector

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.Items.Add(btnHome)
    End Sub

    ''' <summary>
    ''' Home shows the first info panel by clicking the first designer button, so the view's own
    ''' handler does the switch.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click
        If Me.Items.Count > 1 Then Me.Items(1).PerformClick()
    End Sub

End Class
