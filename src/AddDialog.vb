Public Class AddDialog

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub AddDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applied at load, overriding these values from derived dialogs' designers.
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        StartPosition = Windows.Forms.FormStartPosition.CenterParent
        ControlBox = False
        ShowInTaskbar = False
        Text = " "
        ' The size in the designers' 6x13 font units, scaled as their controls were for the current font.
        Size = New Size(CInt(426 * CurrentAutoScaleDimensions.Width / 6), CInt(365 * CurrentAutoScaleDimensions.Height / 13))

        Dim c As Control
        ' Only top-level controls named exactly btnOK or btnCancel become the Enter and Escape
        ' buttons.
        For Each c In Controls

            If c.Name = "btnOK" Then
                AcceptButton = CType(c, Button)

            ElseIf c.Name = "btnCancel" Then
                CancelButton = CType(c, Button)

            End If
        Next
    End Sub

End Class
