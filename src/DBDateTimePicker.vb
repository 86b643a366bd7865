' Wraps DateTimePicker so it can hold a database null as well as a date. SetDBValue is the single
' path for every change, whether from the Value property, Delete or Backspace, ValueChanged or
' CloseUp. It records the null state, shows either a blank or a date-only format, and then writes
' the value to every data binding. The _flagging guard stops the ValueChanged raised by its own
' assignments from calling back in.
Imports System.Windows.Forms

''' <summary>
''' Wrapper for DateTimePicker so that the value returned is a useable db value.
''' </summary>
''' <remarks></remarks>
Public Class DBDateTimePicker
    Inherits DateTimePicker
    ''' <summary>
    ''' True while the control stands for a database null; the Value getter then returns
    ''' DBNull.Value.
    ''' </summary>
    Private _isNull As Boolean
    ''' <summary>
    ''' Re-entry guard that SetDBValue holds while it changes the base Value.
    ''' </summary>
    Private _flagging As Boolean

    Private Sub SetDBValue(ByVal val As Object)
        If _flagging Then Exit Sub
        _flagging = True
        Try
            If IsDBNull(val) OrElse IsNothing(val) Then
                _isNull = True
                ' A single-space custom format makes the control look empty, and the base still
                ' needs a real date, so it gets Now.
                MyBase.CustomFormat = " "
                MyBase.Value = Now
                MyBase.Format = DateTimePickerFormat.Custom
            ElseIf IsDate(val) Then
                _isNull = False
                MyBase.CustomFormat = "MM/dd/yyyy"
                Dim theDate As DateTime = Convert.ToDateTime(val)
                ' The time part is dropped, so 3:45 PM on a day is stored as midnight of that day.
                MyBase.Value = theDate.Date
                MyBase.Format = DateTimePickerFormat.Custom
            End If
            Dim bnd As Binding
            For Each bnd In Me.DataBindings
                ' Pushes the new value into the bound data source at once instead of waiting for
                ' validation.
                bnd.WriteValue()
            Next
        Finally
            _flagging = False
        End Try
    End Sub
    Public Overloads Property Value() As Object
        Get
            If _isNull Then
                Return System.DBNull.Value
            End If
            Return MyBase.Value
        End Get
        Set(ByVal value As Object)
            SetDBValue(value)
        End Set
    End Property

    Private Sub DBDateTimePicker_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
            SetDBValue(DBNull.Value)
        End If
    End Sub

    Private Sub DBDateTimePicker_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ValueChanged
        SetDBValue(CType(sender, DateTimePicker).Value)
    End Sub

    Private Sub DBDateTimePicker_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CloseUp
        ' While the control shows blank, picking the date it already holds raises no ValueChanged,
        ' so that date is committed when the dropdown closes.
        If _isNull Then SetDBValue(MyBase.Value)
    End Sub
End Class
