''' <summary>
''' A dialog that adds training records for one employee, either by picking from a training list or
''' by defining a new training, chosen from a start panel. LoadDialog stores the employee ID and
''' sets the heading; SelectPanel shows a panel, initializes its control with that ID and records
''' the choice. The OK button saves through the recorded panel's control only, then closes with an
''' OK result.
''' </summary>
Public Class frmAddEmployeeTraining
    ''' <summary>
    ''' Stays 0 if LoadDialog is never called, and is what each child control's Initialize receives.
    ''' </summary>
    Dim _employeeID As Integer
    Friend Sub LoadDialog(ByVal employeeID As Integer, ByVal employeeName As String)
        _employeeID = employeeID
        DialogBoxHeadingControl1.HeadingText = "Add training for " + employeeName
    End Sub

    Private Enum panels
        startPanel
        selectedTrainingPanel
        newTrainingPanel
    End Enum

    Private _selectedPanel As panels
    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QuickAddEmployeeTrainingControl1.Dock = DockStyle.Fill
        AddEmployeeTrainingControl1.Dock = DockStyle.Fill
        ' All three fill the same area, so only the one brought to front is visible.
        panelStart.Dock = DockStyle.Fill

        SelectPanel(panels.startPanel)
    End Sub

    Private Sub SelectPanel(ByVal panel As panels)
        Select Case panel
            Case panels.startPanel
                panelStart.BringToFront()
                DialogBoxHeadingControl1.SubHeadingText = "Define a new type of training or select from the training list"
            Case panels.newTrainingPanel
                QuickAddEmployeeTrainingControl1.BringToFront()
                DialogBoxHeadingControl1.SubHeadingText = "Please enter information for the new training record"

                ' Runs every time this panel is selected, including after going Back and
                ' returning.
                QuickAddEmployeeTrainingControl1.Initialize(_employeeID)
            Case panels.selectedTrainingPanel
                AddEmployeeTrainingControl1.BringToFront()
                DialogBoxHeadingControl1.SubHeadingText = "Please select one or more training records to add for this employee"

                AddEmployeeTrainingControl1.Initialize(_employeeID)
        End Select
        btnBack.Visible = panel <> panels.startPanel
        ' btnOK_Click reads this to decide which control saves.
        _selectedPanel = panel
    End Sub

    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click, btnQuickAdd.Click, btnBack.Click
        If sender Is btnSelect Then
            SelectPanel(panels.selectedTrainingPanel)
        ElseIf sender Is btnQuickAdd Then
            SelectPanel(panels.newTrainingPanel)
        ElseIf sender Is btnBack Then
            SelectPanel(panels.startPanel)
        End If
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' On the start panel neither save runs, yet the dialog still closes with OK.
            If (_selectedPanel = panels.selectedTrainingPanel) Then
                AddEmployeeTrainingControl1.SaveChanges()
            ElseIf (_selectedPanel = panels.newTrainingPanel) Then
                QuickAddEmployeeTrainingControl1.SaveChanges()
            End If

            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
