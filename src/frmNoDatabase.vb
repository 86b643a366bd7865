''' <summary>
''' Modal dialog offering to open or create a database. Either button records the pick in Choice and
''' closes with OK, so callers should check DialogResult before reading Choice.
''' </summary>
Public Class frmNoDatabase
    Public Enum choices
        open
        create
    End Enum
    Private _choice As choices
    ReadOnly Property Choice() As choices
        Get
            Return _choice
        End Get
    End Property
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        _choice = choices.open
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        _choice = choices.create
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmNoDatabase_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes without setting DialogResult, so a modal caller gets Cancel and Choice
        ' keeps its default, open.
        If e.KeyValue = Keys.Escape Then Me.Close()
    End Sub
End Class
