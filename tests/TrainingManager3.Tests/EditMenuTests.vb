''' <summary>
''' The Edit menu's commands, which find the focused text box through Win32API (stubs/user32 on Linux).
''' </summary>
Public Class EditMenuTests

    <Fact>
    Public Sub CutThenPaste_MovesTheSelectionOfTheFocusedTextBox()
        Using main As New frmMain, host As New Form, box As New TextBox
            box.Text = "Course notes"
            host.Controls.Add(box)
            host.Show()
            box.Focus()
            Application.DoEvents()
            box.Select(0, 6)
            main.HandleCommand("mnuCut")
            Assert.Equal(" notes", box.Text)
            box.Select(box.TextLength, 0)
            main.HandleCommand("mnuPaste")
            Assert.Equal(" notesCourse", box.Text)
        End Using
    End Sub

End Class
