''' <summary>
''' Simple form that closes itself when a key is pressed or its picture is clicked.
''' </summary>
Public Class frmEasterEgg

    Private Sub frmEasterEgg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Me.Close()
    End Sub

    Private Sub PictureBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        Me.Close()
    End Sub
End Class
