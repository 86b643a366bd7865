''' <summary>
''' Modal dialog that collects a name and a type for a new custom column. The caller calls
''' ShowDialog(view), then on OK reads FieldName and FieldType. OK stays disabled while the name box
''' is empty. A click on OK rejects names over 50 characters and keeps the dialog open.
''' </summary>
Public Class frmNewCustomColumn
    Private _view As ViewDataBase
    ''' <summary>
    ''' Stores the view, then shows the form modally through the base ShowDialog and returns its
    ''' result.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal view As ViewDataBase) As DialogResult
        _view = view
        Return ShowDialog()
    End Function

    Private Sub EnableControls()
        ' Re-evaluated on every text change and on activation, so an empty name never leaves OK
        ' clickable.
        btnOK.Enabled = Not String.IsNullOrEmpty(txtFieldName.Text)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Length is checked only on click: 50 characters passes, 51 shows the message and the
        ' dialog stays open with no DialogResult set.
        If Not CheckIfValidSize() Then
            MsgBox("Field label must not exceed 50 characters.", MsgBoxStyle.Information, "Label too large")
        Else
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Also handles Activated so the button state is correct when the form first appears, before
    ''' any typing.
    ''' </summary>
    Private Sub txtFieldName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFieldName.TextChanged, MyBase.Activated
        EnableControls()
    End Sub

    Friend ReadOnly Property FieldName() As String
        Get
            Return txtFieldName.Text
        End Get
    End Property

    Friend ReadOnly Property FieldType() As Customization.FieldType
        Get
            ' Options are tested in order and the first checked wins; with none of these four
            ' checked the type falls back to Text.
            If optionComboBox.Checked Then Return Customization.FieldType.ComboBox
            If optionDate.Checked Then Return Customization.FieldType.DateTime
            If optionMemo.Checked Then Return Customization.FieldType.Memo
            If optionNumeric.Checked Then Return Customization.FieldType.Numeric
            Return Customization.FieldType.Text
        End Get
    End Property

    Private Sub frmNewCustomColumn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFieldName.Focus()
    End Sub

    Private Function CheckIfValidSize() As Boolean
        Return txtFieldName.Text.Length <= 50
    End Function
End Class
