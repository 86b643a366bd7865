' Options dialog where the user picks the attachments and reports folders and saves them to the
' settings. Init must run before the form loads, because Load reads the settings and attachments
' objects it stores. Load copies both saved paths into two private fields, and the browse and
' clear handlers change only those fields and the textboxes. Only OK writes the fields back and
' saves, so closing the form any other way leaves the settings unchanged. Each handler catches
' errors and shows them in a message box.
Imports System.Windows.Forms

Public Class frmOptions
#Region "Declarations"
    ''' <summary>
    ''' Both staged path fields start from the settings on load and are copied back only by the OK
    ''' handler.
    ''' </summary>
    Private _settings As Settings
    Private _settingsAttachmentsPath As String
    Private _settingsReportsPath As String
    Private _attachments As Attachments
#End Region
#Region "Initialisation"
    ''' Pass the settings object
    Friend Sub Init(ByVal settings As Settings, attachments As Attachments)
        _settings = settings
        _attachments = attachments
    End Sub
#End Region
#Region "Form Events"
    ' OnLoad, load in attachments folder.
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            _settingsAttachmentsPath = _settings.AttachmentsPath
            _settingsReportsPath = _settings.ReportsPath
            ' The textbox shows the folder reported by the attachments object, not the raw
            ' setting, so the text shown can differ from the staged value that OK saves.
            txtAttachmentsPath.Text = _attachments.AttachmentsFolder
            txtReportsPath.Text = _settings.ReportsPath
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        
    End Sub
#End Region
#Region "User settings"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' The textbox contents are not read here, so only paths set by browsing or clearing
            ' are saved.
            _settings.AttachmentsPath = _settingsAttachmentsPath
            _settings.ReportsPath = _settingsReportsPath
            _settings.Save()
            ' Close runs only after Save succeeds, so a failed save keeps the dialog open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "Attachments path"
    ' Allow the user to specify an attachments path
    Private Sub PromptForAttachmentsPath()
        Try
            Using folderPrompt As New Windows.Forms.FolderBrowserDialog
                ' Preset the path from the textbox (If exists)
                If Not String.IsNullOrEmpty(Me.txtAttachmentsPath.Text) Then
                    folderPrompt.SelectedPath = Me.txtAttachmentsPath.Text
                End If
                ' Show the form and set the textbox
                If folderPrompt.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(folderPrompt.SelectedPath) Then
                    Me.txtAttachmentsPath.Text = folderPrompt.SelectedPath
                    _settingsAttachmentsPath = txtAttachmentsPath.Text
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ' Allow the user to specify a reports path
    Private Sub PromptForReportsPath()
        Try
            Using folderPrompt As New Windows.Forms.FolderBrowserDialog
                ' Preset the path from the textbox (If exists)
                If Not String.IsNullOrEmpty(Me.txtReportsPath.Text) Then
                    folderPrompt.SelectedPath = Me.txtReportsPath.Text
                End If
                ' Show the form and set the textbox
                If folderPrompt.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(folderPrompt.SelectedPath) Then
                    Me.txtReportsPath.Text = folderPrompt.SelectedPath
                    _settingsReportsPath = txtReportsPath.Text
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub browseAttachments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseAttachments.Click
        PromptForAttachmentsPath()
    End Sub
    Private Sub btnBrowseReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseReports.Click
        PromptForReportsPath()
    End Sub
    Private Sub btnClearAttachmentsPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAttachmentsPath.Click
        ' The stored path is set to empty, while the textbox shows whatever folder
        ' GetAttachmentsFolder gives for an empty setting.
        _settingsAttachmentsPath = String.Empty
        txtAttachmentsPath.Text = Attachments.GetAttachmentsFolder(_settingsAttachmentsPath)
    End Sub
    Private Sub btnClearReportsPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearReportsPath.Click
        _settingsReportsPath = String.Empty
        txtReportsPath.Text = String.Empty
    End Sub
#End Region

End Class
