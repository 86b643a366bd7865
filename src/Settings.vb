''' <summary>
''' Reads and writes the report and attachment folder paths kept in tblSettings. GetSettings fills a
''' new instance from the first row and leaves both paths Nothing if the table is empty. Save
''' updates the row with SettingsID 0 and inserts that row when no row was changed.
''' </summary>
Public Class Settings
    Private _dataHelper As DataHelper

    Public Sub New(ByVal connectionString As String)
        _dataHelper = New DataHelper(connectionString)
    End Sub

    Public Property ReportsPath() As String

    Public Property AttachmentsPath() As String

    Public Sub Save()
        Dim sql As String = "UPDATE tblSettings SET AttachmentsPath=?, ReportsPath=? WHERE SettingsID=0"
        Dim parameters As New List(Of Data.OleDb.OleDbParameter)
        parameters.Add(DataHelper.GetParameter("AttachmentsPath", AttachmentsPath, True))
        parameters.Add(DataHelper.GetParameter("ReportsPath", ReportsPath, True))

        If _dataHelper.ExecuteNonQuery(sql, parameters.ToArray) = 0 Then
            'if settings row does not exist, insert it.
            sql = "INSERT INTO tblSettings (SettingsID, AttachmentsPath,ReportsPath) VALUES (0,?,?)"
            ' Reuses the same parameters because both statements list AttachmentsPath before
            ' ReportsPath.
            _dataHelper.ExecuteInsertQuery(sql, parameters.ToArray())
        End If

    End Sub

    Public Shared Function GetSettings(ByVal connectionString As String) As Settings
        Dim retValue As New Settings(connectionString)
        Dim dh As New DataHelper(connectionString)
        Dim sql As String = "SELECT * from tblSettings"
        Dim dt As DataTable = dh.ExecuteDatatable(sql)
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
            ' A DBNull column becomes an empty string through ToString.
            retValue.AttachmentsPath = dt.Rows(0)("AttachmentsPath").ToString
            retValue.ReportsPath = dt.Rows(0)("ReportsPath").ToString
        End If
        Return retValue
    End Function

End Class
