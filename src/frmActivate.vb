Public Class frmActivate

    ''' <summary>
    ''' The licence service's answer when it accepts the key. Any other answer is the service's
    ''' refusal message and is shown as it is; nothing is checked here.
    ''' </summary>
    Friend Const ActivationAccepted As String = "ACTIVATED"

    Private _activateByPhone As Boolean

    ''' <summary>
    ''' True when the user chose to activate by phone; read after the dialog closes.
    ''' </summary>
    Public ReadOnly Property ActivateByPhone() As Boolean
        Get
            Return _activateByPhone
        End Get
    End Property

    Private Sub frmActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtEmail.Text = Activation.RegisteredUser
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        Dim answer As String
        Me.Cursor = Cursors.WaitCursor
        Try
            answer = Web.ActivateProduct(txtProductKey.Text, txtEmail.Text, Environment.MachineName)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' No answer from the service: phone activation is the other way.
            If MsgBox(String.Format("{0}: {1}{2}{2}Would you like to activate by phone?", ex.Message, ex.InnerException.Message, vbCrLf), _
                      MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                btnByPhone.PerformClick()
            End If
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
        If answer = ActivationAccepted Then
            Activation.Activate(True, txtProductKey.Text, txtEmail.Text, Environment.MachineName)
            MsgBox("Training Manager 3 is now activated.", MsgBoxStyle.Information)
            DialogResult = DialogResult.OK
        Else
            MsgBox(If(String.IsNullOrEmpty(answer), "The activation was refused.", answer), MsgBoxStyle.Exclamation, "Activation refused")
        End If
    End Sub

    Private Sub btnByPhone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnByPhone.Click
        _activateByPhone = True
        Me.Close()
    End Sub

End Class
