Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

Public Class Keywords
    Private _dataHelper As DataHelper

    Friend Sub New(ByVal connectionString As String)
        _dataHelper = New DataHelper(connectionString)
    End Sub


    Public Function InsertKeyword(ByVal fieldID As Integer, ByVal optionValue As String) As Integer
        ' Values go in as parameters, so any option text is inserted as-is.
        Dim sql As String = "INSERT INTO tblFieldOptionValues (FieldID,OptionValue) VALUES (?,?)"

        Dim plist As New List(Of System.Data.OleDb.OleDbParameter)
        plist.Add(DataHelper.GetParameter("FieldID", fieldID))
        plist.Add(DataHelper.GetParameter("OptionValue", optionValue, False))
        Return _dataHelper.ExecuteInsertQuery(sql, plist.ToArray)

    End Function

    Public Function DeleteKeyword(ByVal fieldID As Integer, ByVal optionValue As String) As Integer
        ' Removes every row matching both the field and the value, and returns the number of rows
        ' affected.
        Dim sql As String = "DELETE FROM tblFieldOptionValues WHERE FieldID=? and OptionValue=?"

        Dim plist As New List(Of System.Data.OleDb.OleDbParameter)
        plist.Add(DataHelper.GetParameter("FieldID", fieldID))
        plist.Add(DataHelper.GetParameter("OptionValue", optionValue, False))

        Return _dataHelper.ExecuteNonQuery(sql, plist.ToArray)
    End Function

    Public Function GetKeywords(ByVal fieldID As Integer) As Data.DataTable
        Dim sql As String = String.Format("SELECT FieldID, OptionValue FROM tblFieldOptionValues WHERE FieldID={0}", fieldID)
        Return _dataHelper.ExecuteDatatable(sql)
    End Function

    ''' <summary>
    ''' Inserts Added rows and deletes Deleted rows, counting successful changes; Modified rows are
    ''' not sent. Deleted rows are read through their Original version.
    ''' </summary>
    Public Function SaveChanges(ByVal tbl As Data.DataTable) As Integer
        Dim i As Integer
        For Each row As DataRow In tbl.Rows
            If Not IsNothing(row) Then
                Select Case row.RowState
                    Case DataRowState.Added
                        If InsertKeyword(CInt(row.Item("FieldID")), row.Item("OptionValue").ToString) > 0 Then i += 1
                    Case DataRowState.Deleted
                        i += DeleteKeyword(CInt(row.Item("FieldID", DataRowVersion.Original)), row.Item("OptionValue", DataRowVersion.Original).ToString)
                End Select
            End If
        Next
        ' AcceptChanges runs even for Modified rows, so their edits are marked as saved without
        ' ever being sent to the database.
        tbl.AcceptChanges()
        Return i
    End Function

End Class
