' Fills the about dialog when it loads, using assembly metadata, the activation state and the
' saved database path, and then handles the dialog's links and buttons. The database label may
' show a shortened path, so the folder-opening handler reads the full path from settings again. It
' uses the "None" text set at load to tell whether a path exists.
Imports System.IO

Public NotInheritable Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ApplicationTitle As String
        ' Falls back to the assembly name without its extension when no title is set.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Me.Text = String.Format("About {0}", ApplicationTitle)
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description

        ' Show current activation status
        If Activation.IsActivated Then
            ' When not activated, the label keeps whatever text it already had.
            lblActivation.Text = String.Format("Registered to {0}", Activation.RegisteredUser)
        End If

        Dim db As String = My.Settings.DatabasePath
        If Not String.IsNullOrEmpty(db) Then
            ' A path longer than 80 characters becomes its first 78 characters plus "...". For
            ' example, a 100-character path shows as 81 characters.
            If db.Length > 80 Then
                db = String.Format("{0}...", db.Substring(0, 78))
            End If
        Else
            db = "None"
        End If
        llblDatabaseLocation.Text = db


    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub llblVersionLog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblVersionLog.LinkClicked
        frmVersionLog.ShowDialog()
    End Sub

    Private Sub LogoPictureBox_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LogoPictureBox.MouseDoubleClick
        ' The equality test needs exactly Shift, Ctrl and Alt held together with a right
        ' double-click.
        If e.Button = MouseButtons.Right AndAlso Control.ModifierKeys = (Keys.Shift Or Keys.Control Or Keys.Alt) Then
            Dim frmES As New frmEasterEgg
            frmES.ShowDialog()
        End If

    End Sub

    Private Sub llblDatabaseLocation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDatabaseLocation.LinkClicked
        If llblDatabaseLocation.Text <> "None" Then
            Try
                ' Quoting keeps a folder path with spaces as one Explorer argument. Any exception
                ' here, such as a path with no parent, ends in the message box.
                Process.Start( _
                    "Explorer.exe", _
                    """" & Directory.GetParent(My.Settings.DatabasePath).FullName & """")
            Catch ex As Exception
                MsgBox( _
                    String.Format("Unable to open folder: {0}", My.Settings.DatabasePath), _
                    MsgBoxStyle.Critical, "Cannot locate folder")
            End Try
        End If
    End Sub
End Class
