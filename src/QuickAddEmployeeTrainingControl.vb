''' <summary>
''' Adds a training record for one employee. Initialize must run first to store the employee ID and
''' clear both dates; SaveChanges then reads the form, throws on an empty name, and passes the
''' values to AddTraining.
''' </summary>
Public Class QuickAddEmployeeTrainingControl

  Private _employeeID As Integer

  Friend Sub Initialize(ByVal employeeID As Integer)
    Me._employeeID = employeeID
    DbDateTimePickerDateQualified.Value = Nothing
    DbDateTimePickerExpirationDate.Value = Nothing
    txtTrainingName.Focus()
  End Sub

  Friend Sub SaveChanges()
    ' A DBNull picker leaves this at Nothing, which for DateTime means DateTime.MinValue, not
    ' null.
    Dim expDate As DateTime = Nothing
    If Not Convert.IsDBNull(DbDateTimePickerExpirationDate.Value) Then
      expDate = CDate(DbDateTimePickerExpirationDate.Value)
    End If
    Dim dateQualified As DateTime = Nothing
    If Not Convert.IsDBNull(DbDateTimePickerDateQualified.Value) Then
      dateQualified = CDate(DbDateTimePickerDateQualified.Value)
    End If
    Dim notes As String = txtEmployeeTrainingNotes.Text
    Dim name As String = txtTrainingName.Text
    If String.IsNullOrEmpty(name) Then
      Throw New Exception("Please provide a name for the training")
    End If
    MyGlobals.Employee.AddTraining(_employeeID, name, dateQualified, expDate, notes)
  End Sub
End Class
