''' <summary>
''' A dialog for choosing a training, a date and an event name; Initialize fills the combo from
''' MyGlobals.Training and sets the initial button state, so the caller runs it before showing the
''' form. OK is enabled only while a training is selected and the name is non-empty, re-checked on
''' every combo or text change, and it closes with DialogResult.OK.
''' </summary>
Public Class frmAddTrainingEvent

    Friend Sub Initialize()
        MyGlobals.LoadCombo(comboTrainings, MyGlobals.Training)
        EnableControls()
    End Sub

    Private Sub EnableControls()
        btnOK.Enabled = (comboTrainings.SelectedIndex > -1 And Not String.IsNullOrEmpty(txtTrainingEventName.Text))
        ' The warning is the negation of the OK condition, so it shows exactly while OK is
        ' disabled.
        lblNameWarning.Visible = Not (comboTrainings.SelectedIndex > -1 And Not String.IsNullOrEmpty(txtTrainingEventName.Text))
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#Region "Auto Text"
    Private Sub txtTrainingEventName_SetAutoText(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtTrainingEventName.GotFocus, txtTrainingEventName.MouseDown

        ' Only an empty name is filled in, so a typed name is never overwritten; training "First
        ' Aid" gives "First Aid - " plus the picker's short date.
        If String.IsNullOrEmpty(txtTrainingEventName.Text) Then
            If Not String.IsNullOrEmpty(comboTrainings.Text) Then
                If Not String.IsNullOrEmpty(DateTimePickerTrainingEventDate.Value.Date.ToShortDateString) Then
                    txtTrainingEventName.Text = String.Format("{0} - {1}", comboTrainings.Text, DateTimePickerTrainingEventDate.Value.Date.ToShortDateString)
                End If
            End If
        End If
        ' Selecting all lets typing replace the suggested text at once.
        txtTrainingEventName.SelectAll()
    End Sub
#End Region

#Region "control changed"
    Private Sub SomethingChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    comboTrainings.SelectedIndexChanged, _
    txtTrainingEventName.TextChanged
        EnableControls()
    End Sub

#End Region


    Private Sub frmAddTrainingEvent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comboTrainings.Focus()
    End Sub
End Class
