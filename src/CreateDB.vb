''' <summary>
''' Creates a new database by copying a template file kept beside the executable, and tests whether
''' a connection string reaches a database with a given table and column.
''' </summary>
Public Class CreateDB
  Public Shared Function CreateDatabase(ByVal filename As String) As Boolean
    Dim strFile As String = IO.Path.Combine(Application.StartupPath, "new_TrainingManagerMDB")
    If IO.File.Exists(strFile) Then
      IO.File.Copy(strFile, filename, True)
      Return True
    Else
      Throw New Exception("Unable to locate source database in " & strFile)
    End If
  End Function
  Friend Shared Function IsTrainingManager2DB(ByVal connectionString As String) As Boolean
    ' Any exception ends up returning the default False, so an unreadable or unreachable file
    ' counts as not matching.
    Try
      Dim dh As New DataHelper(connectionString)
      Return dh.VerifyDatabaseFile("EmployeeTraining", "RequiredForDuty")
    Catch ex As System.Exception

    End Try
  End Function
  Friend Shared Function IsTrainingManager3DB(ByVal connectionString As String) As Boolean
    Try
      Dim dh As New DataHelper(connectionString)
      Return dh.VerifyDatabaseFile("tblEmployee", "EmployeeID")
    Catch ex As System.Exception

    End Try
  End Function
End Class
