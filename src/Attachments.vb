''' <summary>
''' Copies files into a folder tree of view and then record under an attachments root, and records
''' each file in tblAttachments through DataHelper. Each row stores the path relative to the root,
''' so every absolute path is rebuilt from the current root. The root comes from the Settings
''' record. It falls back to Documents\TrainingManager\Attachments when no root is set or that
''' folder does not exist. AddAttachment copies the file and then inserts its row. DeleteAttachment
''' removes the row first and deletes the file afterwards.
''' </summary>
Public Class Attachments

#Region "Declarations"
    Private _dataHelper As DataHelper
#End Region

#Region "Initialization"
    Friend Sub New(ByVal connectionString As String)
        _dataHelper = New DataHelper(connectionString)
    End Sub
#End Region

#Region " Properties "
    Public Property AttachmentsFolder() As String
        Get
            Dim strFolder As String = String.Empty
            ' GetSettings may return Nothing, and then the empty folder name sends
            ' GetAttachmentsFolder to its default.
            Dim mySettings As Settings = Settings.GetSettings(_dataHelper.ConnectionString)
            If Not IsNothing(mySettings) Then
                strFolder = mySettings.AttachmentsPath
            End If
            Return GetAttachmentsFolder(strFolder)
        End Get
        Set(ByVal value As String)
            Dim mySettings As Settings = Settings.GetSettings(_dataHelper.ConnectionString)
            mySettings.AttachmentsPath = value
            mySettings.Save()
        End Set
    End Property

    Public Shared Function GetAttachmentsFolder(ByVal settingsAttachmentsFolder As String) As String
        ' The default folder is not created here; AddAttachment creates the whole missing chain
        ' with CreateDirectory.
        If String.IsNullOrEmpty(settingsAttachmentsFolder) OrElse (Not System.IO.Directory.Exists(settingsAttachmentsFolder)) Then
            settingsAttachmentsFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
            'default path should be ~\\My Documents\TrainingManager\Attachments
            settingsAttachmentsFolder = System.IO.Path.Combine(settingsAttachmentsFolder, "TrainingManager", "Attachments")
        End If
        Return settingsAttachmentsFolder
    End Function

#End Region

#Region " Private Methods "
    Private Function GetAbsolutePath(ByVal viewID As Integer, ByVal parentRecordID As Integer) As String
        ' The enum member name becomes the folder name. For example, view 3 and record 42 give
        ' root\<name of view 3>\42, and an ID with no enum member gives its number as the folder
        ' name.
        Dim viewName As ViewDataBase.ViewTypes = DirectCast(viewID, ViewDataBase.ViewTypes)
        Dim folderPath As String = System.IO.Path.Combine(AttachmentsFolder, viewName.ToString)
        Return System.IO.Path.Combine(folderPath, parentRecordID.ToString)
    End Function


    Public Function GetAbsolutePath(ByVal attachmentID As Integer) As String
        Dim strQuery As String = String.Format("SELECT RelativePath from tblAttachments WHERE attachmentID = {0}", attachmentID)
        Dim result As Object
        result = _dataHelper.ExecuteScalar(strQuery)
        ' A missing row or an empty path gives an empty string, and DeleteAttachment then skips
        ' the file.
        If Not IsNothing(result) AndAlso Not String.IsNullOrEmpty(result.ToString) Then
            Dim relativePath As String = CStr(result)
            Return System.IO.Path.Combine(AttachmentsFolder, relativePath)
        End If
        Return String.Empty
    End Function

    Private Shared Function GetRelativePath(ByVal viewID As Integer, ByVal parentRecordID As Integer) As String
        Dim viewName As ViewDataBase.ViewTypes = DirectCast(viewID, ViewDataBase.ViewTypes)
        Return System.IO.Path.Combine(viewName.ToString, parentRecordID.ToString)
    End Function

#End Region

#Region " Public Methods "
    Public Function GetAttachmentList(ByVal parentRecordID As Integer, ByVal ViewID As Integer) As DataSet
        Dim strQuery As String = String.Format("Select AttachmentID, FileName from tblAttachments where ViewID= {0} and ParentRecordID={1}", ViewID, parentRecordID)
        Return _dataHelper.ExecuteDataset(strQuery)
    End Function


    Public Sub AddAttachment(ByVal parentRecordID As Integer, ByVal viewID As Integer, ByVal sourceFilePath As String)
        Dim fileDestinationFolderPath As String = GetAbsolutePath(viewID, parentRecordID)
        If Not System.IO.Directory.Exists(fileDestinationFolderPath) Then
            System.IO.Directory.CreateDirectory(fileDestinationFolderPath)
        End If
        Dim fileName As String = System.IO.Path.GetFileName(sourceFilePath)
        Dim fileDestinationPath As String = System.IO.Path.Combine(fileDestinationFolderPath, fileName)
        ' The copy overwrites. Adding the same file name twice to one record replaces the copy but
        ' inserts a second row with the same RelativePath, which is why DeleteAttachment checks
        ' for shared paths.
        System.IO.File.Copy(sourceFilePath, fileDestinationPath, True)
        Dim relativeFilePath As String = GetRelativePath(viewID, parentRecordID)
        ' The IDs are formatted into the SQL. The file name and path go in as OleDb parameters,
        ' which bind to the ? marks by position, so the two Add calls must stay in this order.
        Dim strQuery As String = String.Format("Insert into tblAttachments (ViewID, ParentRecordID, FileName, RelativePath) values ({0},{1},?,?)", viewID, parentRecordID)
        Dim args As List(Of System.Data.OleDb.OleDbParameter) = New List(Of System.Data.OleDb.OleDbParameter)
        args.Add(DataHelper.GetParameter("FileName", fileName, False))
        ' The stored path is view\record\filename, relative to the root.
        args.Add(DataHelper.GetParameter("RelativePath", System.IO.Path.Combine(relativeFilePath, fileName), False))
        _dataHelper.ExecuteNonQuery(strQuery, args.ToArray)
    End Sub

    Public Sub DeleteAttachment(ByVal attachmentID As Integer)
        ' The path is read before the delete, because the row it comes from is gone afterwards.
        Dim absoluteFilePath As String = GetAbsolutePath(attachmentID)
        ' The self-join counts other rows that name the same file. It must run before the delete,
        ' since afterwards row a no longer exists and the count would always be 0.
        Dim strSharedQuery As String = String.Format("SELECT COUNT(*) FROM tblAttachments AS a INNER JOIN tblAttachments AS b ON a.RelativePath = b.RelativePath WHERE a.attachmentID = {0} AND b.attachmentID <> {0}", attachmentID)
        Dim sharedCount As Integer = CInt(_dataHelper.ExecuteScalar(strSharedQuery))
        Dim strQuery As String = String.Format("Delete * from tblAttachments where attachmentID ={0}", attachmentID)
        Dim rowsAffected As Integer = _dataHelper.ExecuteNonQuery(strQuery)
        ' The file is removed only when a row was deleted and no other row names the same file. A file already missing is ignored.
        If rowsAffected > 0 AndAlso sharedCount = 0 Then
            If Not String.IsNullOrEmpty(absoluteFilePath) AndAlso System.IO.File.Exists(absoluteFilePath) Then
                System.IO.File.Delete(absoluteFilePath)
            End If
        End If
    End Sub

#End Region

End Class
